' Advances one enemy slot of the parallel ch_Teki1_1_* arrays by one frame. It steps that slot's
' animation counters, then picks a movement rule from the slot's index range and the stage value
' m_Back_No. It then parks and switches off a slot that has left the wide bounds, and finally
' tests the slot against the player's box. Every step reads and writes form state kept under the
' same index: Px/Py, the step Dx/Dy, the heading Mr1_1 with its frame counter Mrt1_1, and the
' player's ch_Jiki1_1_Px/Py. The order matters: the bounds test sees this frame's new position,
' and the hit test runs after the reset, so a slot parked this frame cannot score a hit. Rules
' that rebuild Dx and Dy from the heading leave the new values in the arrays for later frames.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "  Method  01 "
    ''' <summary>
    ''' Moves enemy ti1_1 by one frame. Only the two animation counters and the hit test check
    ''' ch_Teki1_1_Active; movement and the bounds reset run for any index passed in. The index blocks
    ''' below are not chained with Else, so an index that matches two blocks gets both moves in the
    ''' same frame.
    ''' </summary>
    Private Sub MoveTeki1_1(ByVal ti1_1 As Integer)

        '==============================

        If ch_Teki1_1_Active(ti1_1) = 1 Then
            ' BkfCt1_1 is a 20-frame phase counter that only advances while it is between 0 and
            ' 20, so a negative value stays frozen, and a value above 20 is not advanced but is
            ' zeroed by the reset below.
            If ch_Teki1_1_BkfCt1_1(ti1_1) >= 0 And ch_Teki1_1_BkfCt1_1(ti1_1) <= 20 Then ch_Teki1_1_BkfCt1_1(ti1_1) += 1
            ' Frames 1–10 raise BkfCnt1_1 and frames 11–20 lower it, one step each. From 0 it runs
            ' 1, 2 … 10, then 9 … 0, ending each cycle where it began.
            If ch_Teki1_1_BkfCt1_1(ti1_1) >= 1 And ch_Teki1_1_BkfCt1_1(ti1_1) <= 10 Then ch_Teki1_1_BkfCnt1_1(ti1_1) += 1
            If ch_Teki1_1_BkfCt1_1(ti1_1) >= 11 And ch_Teki1_1_BkfCt1_1(ti1_1) <= 20 Then ch_Teki1_1_BkfCnt1_1(ti1_1) -= 1
            ' Zeroing on the frame the counter reaches 20 lets the next increment make it 1 again,
            ' so the cycle stays at 20 frames with no idle frame.
            If ch_Teki1_1_BkfCt1_1(ti1_1) >= 20 Then ch_Teki1_1_BkfCt1_1(ti1_1) = 0

            ' The size wobble runs only while D2_1D is 1; otherwise Sxyt1_1 and the four size
            ' offsets hold their values.
            If D2_1D = 1 Then

                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 0 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 40 Then ch_Teki1_1_Sxyt1_1(ti1_1) += 1
                ' Over the 40-frame cycle, Sx1_1 and Sy1_1 go +20 by frame 10, return to start by
                ' 20, reach −20 by 30 and return by 40. Sx1_2 and Sy1_2 move the same amounts with
                ' the opposite sign, so each pair ends a cycle where it began.
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 1 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 10 Then ch_Teki1_1_Sx1_1(ti1_1) += 2 : ch_Teki1_1_Sy1_1(ti1_1) += 2 : ch_Teki1_1_Sx1_2(ti1_1) -= 2 : ch_Teki1_1_Sy1_2(ti1_1) -= 2
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 11 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 20 Then ch_Teki1_1_Sx1_1(ti1_1) -= 2 : ch_Teki1_1_Sy1_1(ti1_1) -= 2 : ch_Teki1_1_Sx1_2(ti1_1) += 2 : ch_Teki1_1_Sy1_2(ti1_1) += 2
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 21 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 30 Then ch_Teki1_1_Sx1_1(ti1_1) -= 2 : ch_Teki1_1_Sy1_1(ti1_1) -= 2 : ch_Teki1_1_Sx1_2(ti1_1) += 2 : ch_Teki1_1_Sy1_2(ti1_1) += 2
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 31 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 40 Then ch_Teki1_1_Sx1_1(ti1_1) += 2 : ch_Teki1_1_Sy1_1(ti1_1) += 2 : ch_Teki1_1_Sx1_2(ti1_1) -= 2 : ch_Teki1_1_Sy1_2(ti1_1) -= 2
                ' The frame that reaches 40 has already applied its last +2 above, so zeroing here
                ' lets the next frame start again at 1.
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 40 Then ch_Teki1_1_Sxyt1_1(ti1_1) = 0

            End If

        End If

        '-------------------------
        If ti1_1 >= 126 And ti1_1 <= 165 Then
            ' Indices 126–165 in stages 100–700 are pinned each frame to columns that move against
            ' the player. Px = (B360 − 30)/2 + 100 − ch_Jiki1_1_Px for 126–145 and +400 for
            ' 146–165, so the player moving 10 right moves them 10 left. Only Py advances.
            If m_Back_No >= 100 And m_Back_No <= 700 Then
                If ti1_1 >= 126 And ti1_1 <= 145 Then ch_Teki1_1_Px(ti1_1) = (B360 - 30) / 2 - 150 - ch_Jiki1_1_Px + 250
                If ti1_1 >= 146 And ti1_1 <= 165 Then ch_Teki1_1_Px(ti1_1) = (B360 - 30) / 2 + 150 - ch_Jiki1_1_Px + 250
                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            Else
                ' In every other stage these indices drift by their own Dx and Dy, so the
                ' player-relative columns above apply only in stages 100–700.
                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            End If
        End If
        '-------------------------------
        If ti1_1 >= 166 And ti1_1 <= 180 Then

            ' Indices 166–180 move only in stages 1–7. With no other branch, in any other stage
            ' they keep their position while the bounds and hit tests still run.
            If m_Back_No >= 1 And m_Back_No <= 7 Then
                ' Three columns of five slots: 166–170 centred, 171–175 30 to the left and 176–180
                ' 30 to the right. All are shifted by −ch_Jiki1_1_Px + 250, so they slide opposite
                ' to the player while only Py keeps moving by Dy.
                If ti1_1 >= 166 And ti1_1 <= 170 Then ch_Teki1_1_Px(ti1_1) = (B360 - 30) / 2 - ch_Jiki1_1_Px + 250
                If ti1_1 >= 171 And ti1_1 <= 175 Then ch_Teki1_1_Px(ti1_1) = (B360 - 30) / 2 - 30 - ch_Jiki1_1_Px + 250
                If ti1_1 >= 176 And ti1_1 <= 180 Then ch_Teki1_1_Px(ti1_1) = (B360 - 30) / 2 + 30 - ch_Jiki1_1_Px + 250

                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            End If
        End If
        '-------------------------------
        If ti1_1 >= 181 And ti1_1 <= 192 Then

            ' Indices 181–192 drift by Dx and Dy only in stages 5–7 and stand still in every other
            ' stage.
            If m_Back_No >= 5 And m_Back_No <= 7 Then

                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)

            End If
        End If
        '-------------------------------
        If ti1_1 >= 193 And ti1_1 <= 200 Then

            ' Indices 193–196 sit 30 left and 197–200 30 right of the centre column used for
            ' 166–170, with the same player offset.
            If m_Back_No >= 1 And m_Back_No <= 7 Then
                If ti1_1 >= 193 And ti1_1 <= 196 Then ch_Teki1_1_Px(ti1_1) = (B360 - 30) / 2 - 30 - ch_Jiki1_1_Px + 250
                If ti1_1 >= 197 And ti1_1 <= 200 Then ch_Teki1_1_Px(ti1_1) = (B360 - 30) / 2 + 30 - ch_Jiki1_1_Px + 250

                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            End If
        End If
        '-------------------------------
        If ti1_1 >= 201 And ti1_1 <= 210 Then

            If m_Back_No >= 1 And m_Back_No <= 7 Then
                ' Three columns: 201 and 202 at the centre, 203–206 at −40 and 207–210 at +40. For
                ' example, with ch_Jiki1_1_Px at 250 the offsets cancel and 203 sits at (B360 −
                ' 30)/2 − 40.
                If ti1_1 = 201 Or ti1_1 = 202 Then ch_Teki1_1_Px(ti1_1) = (B360 - 30) / 2 - ch_Jiki1_1_Px + 250
                If ti1_1 >= 203 And ti1_1 <= 206 Then ch_Teki1_1_Px(ti1_1) = (B360 - 30) / 2 - 40 - ch_Jiki1_1_Px + 250
                If ti1_1 >= 207 And ti1_1 <= 210 Then ch_Teki1_1_Px(ti1_1) = (B360 - 30) / 2 + 40 - ch_Jiki1_1_Px + 250

                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            End If
        End If
        '-----------------------------------------------

        If ti1_1 >= 0 And ti1_1 <= 125 Then

            ' The index 0–125 rules act only when m_Back_No is at least 1; at 0 or below, these
            ' indices do not move.
            If m_Back_No >= 1 Then

                ' Indices 40 and 41 belong to this group only in stages 1–5. From stage 6 the
                ' later 40/41/42–49 rule takes them, so in any stage they are moved by at most one
                ' rule.
                If (ti1_1 >= 0 And ti1_1 <= 6) Or (ti1_1 >= 23 And ti1_1 <= 27) Or ti1_1 = 33 Or
                    (m_Back_No >= 1 And m_Back_No <= 5 And (ti1_1 = 40 Or ti1_1 = 41)) Or
                    (ti1_1 >= 52 And ti1_1 <= 55) Then

                    ' Odd stages 1–9 and even stages 2–8 take mirrored branches. Stage 10 and
                    ' above match neither, so this group stands still there.
                    If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Or m_Back_No = 9 Then '左上

                        ' Mr1_1 gains 180 over frames 1–60, returns over frames 61–120 and turns
                        ' a full +360 over frames 121–240; the counter then resets and the swing
                        ' repeats.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then ch_Teki1_1_Mr1_1(ti1_1) += 3
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then ch_Teki1_1_Mr1_1(ti1_1) += 3
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then ch_Teki1_1_Mr1_1(ti1_1) += 3

                        ' The counter is zeroed only at 241, and no range turns Mr1_1 on the frame
                        ' that reaches 241, so the full cycle lasts 241 frames.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 Then ch_Teki1_1_Mrt1_1(ti1_1) = 0

                        ' Both axes scale with Dy, not Dx: the step is Dy/2 along x and 1.54·Dy
                        ' along y, turned by Mr1_1 in degrees. At Mr1_1 = 0 the step is (Dy/2, 0)
                        ' and at 90 it is (0, 1.54·Dy), so turns trace a shape stretched along y.
                        ch_Teki1_1_Px(ti1_1) += (ch_Teki1_1_Dy(ti1_1) / 2) * Math.Cos(0 + ((ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180))
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin(0 + ((ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180))

                    End If

                    If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then '右上

                        ' The same swing runs with the opposite sign, so here Mr1_1 is the
                        ' odd-stage heading negated.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then ch_Teki1_1_Mr1_1(ti1_1) += 3
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then ch_Teki1_1_Mr1_1(ti1_1) += 3
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then ch_Teki1_1_Mr1_1(ti1_1) -= 3

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 Then ch_Teki1_1_Mrt1_1(ti1_1) = 0

                        ' Adding π to the negated angle gives cos(π − a) = −cos a and sin(π − a) =
                        ' sin a, so this branch is the odd-stage path mirrored left to right.
                        ch_Teki1_1_Px(ti1_1) += (ch_Teki1_1_Dy(ti1_1) / 2) * Math.Cos(Math.PI + ((ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180))
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin(Math.PI + ((ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180))

                    End If

                End If


                If ti1_1 >= 28 And ti1_1 <= 30 Then

                    If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Or m_Back_No = 9 Then '左上

                        ' Indices 28–30 turn 3 degrees every frame for 120 frames, one full turn
                        ' per cycle.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then ch_Teki1_1_Mr1_1(ti1_1) += 3
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then ch_Teki1_1_Mr1_1(ti1_1) += 3
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then ch_Teki1_1_Mr1_1(ti1_1) += 3
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then ch_Teki1_1_Mr1_1(ti1_1) += 3

                        ' The test is ≥ 120, and frame 120 has already turned above, so the cycle
                        ' is exactly 120 turning frames with no idle frame, unlike the 241-frame
                        ' swing.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then ch_Teki1_1_Mrt1_1(ti1_1) = 0

                        ' With 3 degrees per frame, the loop radius is step ÷ (2·sin 1.5°), about
                        ' 19 × the step. That gives about 19·Dx across x and 19·Dy along y, while
                        ' the extra +Dy per frame carries the loop forward by 120·Dy per cycle.
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos(0 + ((ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180))
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(0 + ((ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180)) _
                           + ch_Teki1_1_Dy(ti1_1)
                    End If

                    ' Even stages, here including 10, turn the other way. With no π offset,
                    ' cos(−a) = cos a and sin(−a) = −sin a, so the loop is the odd-stage loop
                    ' mirrored along y around the same steady Dy drift.
                    If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Or m_Back_No = 10 Then '右上

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then ch_Teki1_1_Mr1_1(ti1_1) -= 3

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then ch_Teki1_1_Mrt1_1(ti1_1) = 0

                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos(0 + ((ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180))
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(0 + ((ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180)) _
                           + ch_Teki1_1_Dy(ti1_1)
                    End If

                End If
                '---------------------------------------------------

                If ti1_1 = 32 Or (ti1_1 >= 34 And ti1_1 <= 36) Or (ti1_1 >= 96 And ti1_1 <= 100) Then

                    If m_Back_No >= 1 Then

                        ' From 0 the counter stops at 121, so Mr1_1 changes only over frames
                        ' 1–120. It moves −60, −60, −120 and −30 across the four quarters, a −270
                        ' turn in total, after which the heading, and with it Dx and Dy, stays
                        ' fixed.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then ch_Teki1_1_Mr1_1(ti1_1) -= 4 : ch_Teki1_1_Dy(ti1_1) -= 1
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then ch_Teki1_1_Mr1_1(ti1_1) -= 1 : ch_Teki1_1_Dy(ti1_1) -= 1
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then ch_Teki1_1_Mrt1_1(ti1_1) = 0

                        ' Dx and Dy are rebuilt from the heading every frame, replacing whatever
                        ' they held, with a speed of 9 along x and 4 along y. At Mr1_1 = 0 the
                        ' step is (9, 0) and at −90 it is about (0, −4).
                        ch_Teki1_1_Dx(ti1_1) = 9 * Math.Cos(0 + ((ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180))
                        ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(0 + ((ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180))

                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)

                    End If

                End If
                '-------------------
                If ti1_1 = 31 Or (ti1_1 >= 37 And ti1_1 <= 39) Or (ti1_1 >= 101 And ti1_1 <= 105) Then

                    If m_Back_No >= 1 Then

                        ' Same timing with the turn sign reversed: +270 degrees in total.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then ch_Teki1_1_Mr1_1(ti1_1) += 2
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then ch_Teki1_1_Mr1_1(ti1_1) += 2
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then ch_Teki1_1_Mr1_1(ti1_1) += 4 : ch_Teki1_1_Dy(ti1_1) -= 1
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then ch_Teki1_1_Mr1_1(ti1_1) += 1 : ch_Teki1_1_Dy(ti1_1) -= 1
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then ch_Teki1_1_Mrt1_1(ti1_1) = 0

                        ' With the π offset on the reversed turn, the x step is the negative of
                        ' the 32/34–36/96–100 rule's while the y step matches, mirroring that path
                        ' left to right.
                        ch_Teki1_1_Dx(ti1_1) = 9 * Math.Cos(Math.PI + ((ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180))
                        ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(Math.PI + ((ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180))

                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)

                    End If
                End If
                '-------------------

                If (ti1_1 >= 7 And ti1_1 <= 10) Or (ti1_1 >= 15 And ti1_1 <= 18) Or ti1_1 = 50 Or (ti1_1 >= 116 And ti1_1 <= 120) Or (ti1_1 >= 106 And ti1_1 <= 110) Then

                    If m_Back_No >= 1 Then

                        ' These indices turn +270 degrees on the same schedule, but with no π
                        ' offset and a speed of 8 along x.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then ch_Teki1_1_Mr1_1(ti1_1) += 2
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then ch_Teki1_1_Mr1_1(ti1_1) += 2
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then ch_Teki1_1_Mr1_1(ti1_1) += 4 : ch_Teki1_1_Dy(ti1_1) += 1
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then ch_Teki1_1_Mr1_1(ti1_1) += 1 : ch_Teki1_1_Dy(ti1_1) += 1
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then ch_Teki1_1_Mrt1_1(ti1_1) = 0

                        ' At Mr1_1 = 0 the step is (8, 0), and once the turn reaches 270 it
                        ' settles at about (0, −4).
                        ch_Teki1_1_Dx(ti1_1) = 8 * Math.Cos(0 + ((ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180))
                        ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(0 + ((ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180))

                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)

                    End If
                End If
                '-------------------
                If (ti1_1 >= 11 And ti1_1 <= 14) Or (ti1_1 >= 19 And ti1_1 <= 22) Or ti1_1 = 51 Or (ti1_1 >= 121 And ti1_1 <= 125) Or (ti1_1 >= 111 And ti1_1 <= 115) Then

                    If m_Back_No >= 1 Then

                        ' This mirrors the previous rule: the turn is −270 and the π offset gives
                        ' cos(π − a) = −cos a, so the x step is negated while the y step matches.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then ch_Teki1_1_Mr1_1(ti1_1) -= 4 : ch_Teki1_1_Dy(ti1_1) += 1
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then ch_Teki1_1_Mr1_1(ti1_1) -= 1 : ch_Teki1_1_Dy(ti1_1) += 1
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then ch_Teki1_1_Mrt1_1(ti1_1) = 0

                        ch_Teki1_1_Dx(ti1_1) = 8 * Math.Cos(Math.PI + ((ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180))
                        ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(Math.PI + ((ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180))

                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)

                    End If
                End If
                '-------------------
                If (m_Back_No >= 6 And (ti1_1 = 40 Or ti1_1 = 41)) Or (ti1_1 >= 42 And ti1_1 <= 49) Then

                    ' Besides 40 and 41, this block takes indices 42 up to 49,
                    ' which can overlap the groups above. Mr1_1 swings −180 and back over a
                    ' 120-frame cycle, and with the π offset this mirrors the first group's
                    ' opening swing.
                    If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Or m_Back_No = 9 Then '左上

                        ' In odd stages, 40 and 41 reach this branch only in stages 7 and 9, since
                        ' stages 1–5 send them to the first group; 42–49 reach it in every odd
                        ' stage from 1 to 9.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then ch_Teki1_1_Mr1_1(ti1_1) += 3
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then ch_Teki1_1_Mr1_1(ti1_1) += 3
                        ' As with 28–30, the frame reaching 120 has already turned, so the swing
                        ' to −180 and back takes 120 frames.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then ch_Teki1_1_Mrt1_1(ti1_1) = 0

                        ' This uses the first group's Dy-based step with a π offset: at Mr1_1 = 0
                        ' the step is (−Dy/2, 0) and at −90 it is (0, 1.54·Dy).
                        ch_Teki1_1_Px(ti1_1) += (ch_Teki1_1_Dy(ti1_1) / 2) * Math.Cos(Math.PI + ((ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180))
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin(Math.PI + ((ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180))

                    End If

                    ' Even stages 2–8 only: 40 and 41 land here only in 6 and 8, and stage 10 or
                    ' above moves none of this rule's indices.
                    If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then '右上

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then ch_Teki1_1_Mr1_1(ti1_1) += 3
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then ch_Teki1_1_Mr1_1(ti1_1) += 3
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then ch_Teki1_1_Mrt1_1(ti1_1) = 0

                        ' This mirrors the odd branch with a positive turn and no π offset: at
                        ' Mr1_1 = 0 the step is (Dy/2, 0), so the x step flips while y matches.
                        ch_Teki1_1_Px(ti1_1) += (ch_Teki1_1_Dy(ti1_1) / 2) * Math.Cos(0 + ((ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180))
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin(0 + ((ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180))

                    End If
                End If
                '-------------------
                If ti1_1 >= 56 And ti1_1 <= 75 Then

                    If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Or m_Back_No = 9 Then '左上

                        ' Over 120 frames Mr1_1 goes +90, back to 0, −90 and back to 0. The frame
                        ' reaching 121 turns nothing before the reset, so the cycle lasts 121
                        ' frames.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then ch_Teki1_1_Mr1_1(ti1_1) += 3
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then ch_Teki1_1_Mr1_1(ti1_1) += 3
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 Then ch_Teki1_1_Mrt1_1(ti1_1) = 0

                        ' The π/2 offset makes Mr1_1 = 0 a step of (0, Dy). At +90 the step
                        ' becomes (−Dy, 0) and at −90 it becomes (Dy, 0), so the enemy weaves from
                        ' side to side while moving along y.
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Cos((Math.PI / 2) + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin((Math.PI / 2) + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)


                    End If

                    If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then '右上

                        ' Even stages use a 181-frame cycle: a ±60-degree weave over frames 1–120,
                        ' then +6 a frame over 121–180 for a full +360 loop, before the counter
                        ' resets at 181.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 181 Then ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then ch_Teki1_1_Mr1_1(ti1_1) += 2
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then ch_Teki1_1_Mr1_1(ti1_1) += 2
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then ch_Teki1_1_Mr1_1(ti1_1) += 6
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 181 Then ch_Teki1_1_Mrt1_1(ti1_1) = 0

                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Cos((Math.PI / 2) + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin((Math.PI / 2) + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)


                    End If
                End If
                '------------
                If ti1_1 >= 76 And ti1_1 <= 80 Then ' 中 直進 縦

                    If m_Back_No >= 1 Then

                        ' Over frames 91–120 this range and the 91–270 range below both apply, and
                        ' their +2 and −2 cancel. Mr1_1 goes +60, 0, −60, holds −60, then loses
                        ' 300 over 121–270, ending each 271-frame cycle a full −360 from where it
                        ' began.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 271 Then ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then ch_Teki1_1_Mr1_1(ti1_1) += 2
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then ch_Teki1_1_Mr1_1(ti1_1) += 2
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 270 Then ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 271 Then ch_Teki1_1_Mrt1_1(ti1_1) = 0

                        ' The step length is Dy, with the same π/2 offset as 56–75, so Mr1_1 = 0
                        ' steps (0, Dy).
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Cos((Math.PI / 2) + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin((Math.PI / 2) + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)

                    End If
                End If
                '------------
                If ti1_1 >= 81 And ti1_1 <= 85 Then ' 中 直進 縦

                    If m_Back_No >= 1 Then

                        ' Here the two ranges add over 91–120 for +4 a frame. Mr1_1 goes +60, 0
                        ' and −60, is back up to +60 by frame 120, then gains 300 more by 270, a
                        ' net +360 per cycle.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 271 Then ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then ch_Teki1_1_Mr1_1(ti1_1) += 2
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then ch_Teki1_1_Mr1_1(ti1_1) += 2
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 270 Then ch_Teki1_1_Mr1_1(ti1_1) += 2
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 271 Then ch_Teki1_1_Mrt1_1(ti1_1) = 0

                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Cos((Math.PI / 2) + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin((Math.PI / 2) + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)

                    End If
                End If
                '------------
                If ti1_1 >= 86 And ti1_1 <= 90 Then ' 中 直進 横

                    If m_Back_No >= 1 Then

                        ' The turning schedule is the same as for 81–85: a net +360 per 271-frame
                        ' cycle.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 271 Then ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then ch_Teki1_1_Mr1_1(ti1_1) += 2
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then ch_Teki1_1_Mr1_1(ti1_1) += 2
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 270 Then ch_Teki1_1_Mr1_1(ti1_1) += 2
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 271 Then ch_Teki1_1_Mrt1_1(ti1_1) = 0

                        ' The 3π/2 offset makes Mr1_1 = 0 a step of (0, −Dy). Here x scales with
                        ' Dx and y with Dy, so unequal values stretch the path.
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos((Math.PI / 2) + Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin((Math.PI / 2) + Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)

                    End If
                End If
                '------------
                If ti1_1 >= 91 And ti1_1 <= 95 Then ' 中 直進 横

                    If m_Back_No >= 1 Then

                        ' The turning schedule is the same as for 76–80, a net −360 per cycle,
                        ' with the 3π/2 offset and Dx/Dy scaling of the rule above.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 271 Then ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then ch_Teki1_1_Mr1_1(ti1_1) += 2
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then ch_Teki1_1_Mr1_1(ti1_1) += 2
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 270 Then ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 271 Then ch_Teki1_1_Mrt1_1(ti1_1) = 0

                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos((Math.PI / 2) + Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin((Math.PI / 2) + Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)

                    End If
                End If
                '------------
            End If
        End If
        '-------------------
        If ch_Teki1_1_Px(ti1_1) <= -600 Or ch_Teki1_1_Px(ti1_1) >= B360 + 600 Or ch_Teki1_1_Py(ti1_1) <= -2600 Or ch_Teki1_1_Py(ti1_1) >= B480 + 470 Then
            ' Leaving x outside −600 to B360 + 600, or y outside −2600 to B480 + 470 (edges
            ' included), parks the slot at the centre column and Er6550 and switches it off. This
            ' reset leaves Mr1_1, Mrt1_1, Dx, Dy and the animation counters as they are, so those
            ' values persist for the slot.
            ch_Teki1_1_Px(ti1_1) = (B360 - 30) / 2
            ch_Teki1_1_Py(ti1_1) = Er6550
            ch_Teki1_1_Active(ti1_1) = 0
        End If
        '---------------
        If ch_Teki1_1_Active(ti1_1) = 1 And ch_Teki1_1_Px(ti1_1) + 15 <= ch_Jiki1_1_Px + 50 And ch_Teki1_1_Px(ti1_1) + 15 >= ch_Jiki1_1_Px _
        And ch_Teki1_1_Py(ti1_1) + 15 <= ch_Jiki1_1_Py + 80 And ch_Teki1_1_Py(ti1_1) + 15 >= ch_Jiki1_1_Py + 20 Then
            ' The test uses the enemy's point at +15,+15 against the box from ch_Jiki1_1_Px to +50
            ' and from ch_Jiki1_1_Py + 20 to +80, with all edges inclusive. Only an active enemy
            ' hits, so one switched off and parked by the bounds reset never does.
            ch_Teki1_1_BonBon(ti1_1) = 1
            ' This method only sets the two flags; it neither clears them nor switches the enemy
            ' off, so while the overlap lasts they are set again on every frame.
            ch_Jiki1_1_BonBon = 1
        End If

    End Sub
#End Region

End Class
