' Drives the Jiki1_1 object each frame: a scripted auto-play path, replay recording and playback,
' entry and velocity movement within bounds, and the firing, flight and hit marking of its Shot1_1
' shots. All routines share Form1 fields and key their behaviour on m_GameTime: the object is
' placed from 201, clamped from 221 and moved by Dx and Dy from 291. AutoPlay and RePlay write the
' same position and shot-state fields that MoveJiki1_1 and MoveJiki1_1Shot1_1 read and change, so
' the order of these calls within a frame decides which values take effect. Hits only set BonBon,
' bonbon and Stb flags here.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves Jiki1_1 along a scripted loop chosen by m_AutoPlay_On (1, 2 or 3).
    ''' AutoPlay_Jiki1_1_Cmt advances once per call, and fixed offsets are added only inside its
    ''' numbered windows. The gaps between windows, such as 31 to 40, are pauses. The shared block
    ''' at the end then clamps the result to the same bounds MoveJiki1_1 uses.
    ''' </summary>
    Public Sub AutoPlay_Jiki1_1()

        If m_AutoPlay_On = 1 Then

            ' Resetting at game time 240 and then incrementing makes that call step 1, so every
            ' run starts its script on the same frame.
            If m_GameTime = 240 Then

                AutoPlay_Jiki1_1_Cmt = 0

            End If

            AutoPlay_Jiki1_1_Cmt += 1

            ' Window 10 to 30 is 21 calls, so it adds 126 px. The three later 20-call windows add
            ' -120, -120 and +120, so each mode 1 cycle ends 6 px higher in Px before clamping.
            If AutoPlay_Jiki1_1_Cmt >= 10 And AutoPlay_Jiki1_1_Cmt <= 30 Then

                ch_Jiki1_1_Px += 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 41 And AutoPlay_Jiki1_1_Cmt <= 60 Then

                ch_Jiki1_1_Px -= 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 71 And AutoPlay_Jiki1_1_Cmt <= 90 Then

                ch_Jiki1_1_Px -= 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 101 And AutoPlay_Jiki1_1_Cmt <= 120 Then

                ch_Jiki1_1_Px += 6

            End If

            ' Reaching 121 sends Cmt back to 0, so the next call is step 1 and mode 1 repeats
            ' every 121 calls.
            If AutoPlay_Jiki1_1_Cmt >= 121 Then

                AutoPlay_Jiki1_1_Cmt = 0

            End If

        End If

        ' Mode 2 runs the same four Px windows, then four 20-call diagonal windows of 6 px on each
        ' axis. Their sums cancel: Px is -120+120+120-120 and Py is -120+120-120+120. The reset at
        ' 241 makes the cycle 241 calls.
        If m_AutoPlay_On = 2 Then

            If m_GameTime = 240 Then

                AutoPlay_Jiki1_1_Cmt = 0

            End If

            AutoPlay_Jiki1_1_Cmt += 1

            If AutoPlay_Jiki1_1_Cmt >= 10 And AutoPlay_Jiki1_1_Cmt <= 30 Then

                ch_Jiki1_1_Px += 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 41 And AutoPlay_Jiki1_1_Cmt <= 60 Then

                ch_Jiki1_1_Px -= 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 71 And AutoPlay_Jiki1_1_Cmt <= 90 Then

                ch_Jiki1_1_Px -= 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 101 And AutoPlay_Jiki1_1_Cmt <= 120 Then

                ch_Jiki1_1_Px += 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 131 And AutoPlay_Jiki1_1_Cmt <= 150 Then

                ch_Jiki1_1_Px -= 6
                ch_Jiki1_1_Py -= 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 161 And AutoPlay_Jiki1_1_Cmt <= 180 Then

                ch_Jiki1_1_Px += 6
                ch_Jiki1_1_Py += 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 191 And AutoPlay_Jiki1_1_Cmt <= 210 Then

                ch_Jiki1_1_Px += 6
                ch_Jiki1_1_Py -= 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 221 And AutoPlay_Jiki1_1_Cmt <= 240 Then

                ch_Jiki1_1_Px -= 6
                ch_Jiki1_1_Py += 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 241 Then

                AutoPlay_Jiki1_1_Cmt = 0

            End If

        End If

        If m_AutoPlay_On = 3 Then

            If m_GameTime = 240 Then

                AutoPlay_Jiki1_1_Cmt = 0

            End If

            AutoPlay_Jiki1_1_Cmt += 1

            If AutoPlay_Jiki1_1_Cmt >= 10 And AutoPlay_Jiki1_1_Cmt <= 30 Then

                ch_Jiki1_1_Px += 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 41 And AutoPlay_Jiki1_1_Cmt <= 60 Then

                ch_Jiki1_1_Px -= 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 71 And AutoPlay_Jiki1_1_Cmt <= 90 Then

                ch_Jiki1_1_Px -= 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 101 And AutoPlay_Jiki1_1_Cmt <= 120 Then

                ch_Jiki1_1_Px += 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 131 And AutoPlay_Jiki1_1_Cmt <= 150 Then

                ch_Jiki1_1_Px -= 6
                ch_Jiki1_1_Py -= 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 161 And AutoPlay_Jiki1_1_Cmt <= 180 Then

                ch_Jiki1_1_Px += 6
                ch_Jiki1_1_Py += 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 191 And AutoPlay_Jiki1_1_Cmt <= 210 Then

                ch_Jiki1_1_Px += 6
                ch_Jiki1_1_Py -= 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 221 And AutoPlay_Jiki1_1_Cmt <= 240 Then

                ch_Jiki1_1_Px -= 6
                ch_Jiki1_1_Py += 6

            End If

            ' Each of the 37 steps moves 8 px in a direction 10 degrees further on, from 0 to 360
            ' inclusive. The first 36 steps close a circle, and the repeated 0/360 direction adds
            ' one more step, so the loop ends 8 px further along Px. Positive sin is added to Py,
            ' so after the first step the path bends toward larger Py.
            If AutoPlay_Jiki1_1_Cmt >= 251 And AutoPlay_Jiki1_1_Cmt <= 287 Then

                '円描画：中心座標（x,y）半径rとすると、
                'x座標: cx + r*COS(θ)
                'y座標: cy - r*SIN(θ) 
                '( cx, cyはここでは、現在のch_Jiki1_1_PxとPy )

                ch_Jiki1_1_Px += 8 * Math.Cos(10 * (AutoPlay_Jiki1_1_Cmt - 251) * Math.PI / 180)
                ch_Jiki1_1_Py += 8 * Math.Sin(10 * (AutoPlay_Jiki1_1_Cmt - 251) * Math.PI / 180)

            End If

            ' Because cos(-a) = cos(a) and -sin(-a) = sin(a), these steps equal those of the 251
            ' loop. This loop therefore retraces the same shape and also ends 8 px further along
            ' Px.
            If AutoPlay_Jiki1_1_Cmt >= 301 And AutoPlay_Jiki1_1_Cmt <= 337 Then

                '円描画：中心座標（x,y）半径rとすると、
                'x座標: cx + r*COS(θ)
                'y座標: cy - r*SIN(θ) 
                '( cx, cyはここでは、現在のch_Jiki1_1_PxとPy )

                ch_Jiki1_1_Px += 8 * Math.Cos(-10 * (AutoPlay_Jiki1_1_Cmt - 301) * Math.PI / 180)
                ch_Jiki1_1_Py += -8 * Math.Sin(-10 * (AutoPlay_Jiki1_1_Cmt - 301) * Math.PI / 180)

            End If

            ' Here the extra 540-degree step points along -Px, so this loop ends 10 px back. Over
            ' the three loops Px shifts +8+8-10 = +6 and Py nets zero in exact arithmetic, so a
            ' mode 3 cycle moves Px by +12 overall.
            If AutoPlay_Jiki1_1_Cmt >= 351 And AutoPlay_Jiki1_1_Cmt <= 387 Then

                '円描画：中心座標（x,y）半径rとすると、
                'x座標: cx + r*COS(θ)
                'y座標: cy - r*SIN(θ) 
                '( cx, cyはここでは、現在のch_Jiki1_1_PxとPy )

                ch_Jiki1_1_Px += 10 * Math.Cos(180 * Math.PI / 180 + 10 * (AutoPlay_Jiki1_1_Cmt - 351) * Math.PI / 180)
                ' Steps of 10 px from 180° round to 540°, a full loop starting leftward and
                ' then turning upward.
                ch_Jiki1_1_Py += 10 * Math.Sin(180 * Math.PI / 180 + 10 * (AutoPlay_Jiki1_1_Cmt - 351) * Math.PI / 180)

            End If

            If AutoPlay_Jiki1_1_Cmt >= 388 Then

                ' Mode 3 repeats every 388 calls. This test comes after the 351 block, so that
                ' block's step at 387 still runs.
                AutoPlay_Jiki1_1_Cmt = 0

            End If

        End If

        ' Shared clamp for any auto-play mode 1 to 9. It does nothing before game time 221, the
        ' same time at which MoveJiki1_1 starts its own clamping.
        If m_AutoPlay_On >= 1 And m_AutoPlay_On <= 9 Then

            If m_GameTime < 221 Then Exit Sub

            If ch_Jiki1_1_Px <= 0 Then
                ch_Jiki1_1_Px = 0
            End If
            If ch_Jiki1_1_Px >= B360 - 50 Then
                ch_Jiki1_1_Px = B360 - 50
            End If

            ' The Py floor of 260 holds only through game time 3900; from 3901 it is lifted.
            If m_GameTime >= 221 And m_GameTime <= 3900 Then

                If ch_Jiki1_1_Py <= 260 Then
                    ch_Jiki1_1_Py = 260
                End If

            End If

            ' The bottom limit is B480 + 320 through 290, which admits the entry that starts at
            ' B480 + 280. It tightens to B480 - 60 from 291.
            If m_GameTime >= 0 And m_GameTime <= 290 Then

                If ch_Jiki1_1_Py >= B480 + 320 Then
                    ch_Jiki1_1_Py = B480 + 320
                End If

            End If

            If m_GameTime >= 291 Then

                If ch_Jiki1_1_Py >= B480 - 60 Then
                    ch_Jiki1_1_Py = B480 - 60
                End If

            End If

        End If

    End Sub


    ''' <summary>
    ''' Records (m_RePlay_Memo_On = 1) or plays back (m_RePlay_On = 1) one frame per call from game
    ''' time 201. ch_Jiki1_1_Replay_Mem(0) is the frame index into parallel arrays holding the
    ''' position and the Py_Ft flag and No value of each of the seven shot kinds.
    ''' </summary>
    Public Sub RePlay_Jiki1_1()

        If m_RePlay_Memo_On = 1 Then

            If m_GameTime < 201 Then Exit Sub

            ' The index is advanced before use, so from 0 the first frame lands in slot 1. After
            ' slot 239998 it wraps to 0, giving 239999 slots in all.
            ch_Jiki1_1_Replay_Mem(0) += 1

            If ch_Jiki1_1_Replay_Mem(0) >= 239999 Then
                ch_Jiki1_1_Replay_Mem(0) = 0
            End If

            ' Shot positions are not stored. For Shot1_1 they follow from the object's position
            ' and Py_Ft through MoveJiki1_1Shot1_1.
            ch_Jiki1_1_Replay_Px(ch_Jiki1_1_Replay_Mem(0)) = ch_Jiki1_1_Px
            ch_Jiki1_1_Replay_Py(ch_Jiki1_1_Replay_Mem(0)) = ch_Jiki1_1_Py
            ch_Jiki1_1_Shot1_1_Replay_Ft(ch_Jiki1_1_Replay_Mem(0)) = ch_Jiki1_1_Shot1_1_Py_Ft
            ch_Jiki1_1_Shot1_1_Replay_No(ch_Jiki1_1_Replay_Mem(0)) = ch_Jiki1_1_Shot1_1_No
            ch_Jiki1_1_Shot1_2_Replay_Ft(ch_Jiki1_1_Replay_Mem(0)) = ch_Jiki1_1_Shot1_2_Py_Ft
            ch_Jiki1_1_Shot1_2_Replay_No(ch_Jiki1_1_Replay_Mem(0)) = ch_Jiki1_1_Shot1_2_No
            ch_Jiki1_1_Shot1_3_Replay_Ft(ch_Jiki1_1_Replay_Mem(0)) = ch_Jiki1_1_Shot1_3_Py_Ft
            ch_Jiki1_1_Shot1_3_Replay_No(ch_Jiki1_1_Replay_Mem(0)) = ch_Jiki1_1_Shot1_3_No
            ch_Jiki1_1_Shot1_4_Replay_Ft(ch_Jiki1_1_Replay_Mem(0)) = ch_Jiki1_1_Shot1_4_Py_Ft
            ch_Jiki1_1_Shot1_4_Replay_No(ch_Jiki1_1_Replay_Mem(0)) = ch_Jiki1_1_Shot1_4_No
            ch_Jiki1_1_Shot1_5_Replay_Ft(ch_Jiki1_1_Replay_Mem(0)) = ch_Jiki1_1_Shot1_5_Py_Ft
            ch_Jiki1_1_Shot1_5_Replay_No(ch_Jiki1_1_Replay_Mem(0)) = ch_Jiki1_1_Shot1_5_No
            ch_Jiki1_1_Shot1_6_Replay_Ft(ch_Jiki1_1_Replay_Mem(0)) = ch_Jiki1_1_Shot1_6_Py_Ft
            ch_Jiki1_1_Shot1_6_Replay_No(ch_Jiki1_1_Replay_Mem(0)) = ch_Jiki1_1_Shot1_6_No
            ch_Jiki1_1_Shot1_7_Replay_Ft(ch_Jiki1_1_Replay_Mem(0)) = ch_Jiki1_1_Shot1_7_Py_Ft
            ch_Jiki1_1_Shot1_7_Replay_No(ch_Jiki1_1_Replay_Mem(0)) = ch_Jiki1_1_Shot1_7_No

        End If

        If m_RePlay_On = 1 Then

            If m_GameTime < 201 Then Exit Sub

            ' Playback advances the index with the same increment and wrap as recording. The nth
            ' playback call from game time 201 therefore reads what the nth recording call wrote,
            ' as long as the index starts from the same value.
            ch_Jiki1_1_Replay_Mem(0) += 1

            If ch_Jiki1_1_Replay_Mem(0) >= 239999 Then
                ch_Jiki1_1_Replay_Mem(0) = 0
            End If

            ch_Jiki1_1_Px = ch_Jiki1_1_Replay_Px(ch_Jiki1_1_Replay_Mem(0))
            ch_Jiki1_1_Py = ch_Jiki1_1_Replay_Py(ch_Jiki1_1_Replay_Mem(0))
            ch_Jiki1_1_Shot1_1_Py_Ft = ch_Jiki1_1_Shot1_1_Replay_Ft(ch_Jiki1_1_Replay_Mem(0))
            ch_Jiki1_1_Shot1_1_No = ch_Jiki1_1_Shot1_1_Replay_No(ch_Jiki1_1_Replay_Mem(0))
            ch_Jiki1_1_Shot1_2_Py_Ft = ch_Jiki1_1_Shot1_2_Replay_Ft(ch_Jiki1_1_Replay_Mem(0))
            ch_Jiki1_1_Shot1_2_No = ch_Jiki1_1_Shot1_2_Replay_No(ch_Jiki1_1_Replay_Mem(0))
            ch_Jiki1_1_Shot1_3_Py_Ft = ch_Jiki1_1_Shot1_3_Replay_Ft(ch_Jiki1_1_Replay_Mem(0))
            ch_Jiki1_1_Shot1_3_No = ch_Jiki1_1_Shot1_3_Replay_No(ch_Jiki1_1_Replay_Mem(0))
            ch_Jiki1_1_Shot1_4_Py_Ft = ch_Jiki1_1_Shot1_4_Replay_Ft(ch_Jiki1_1_Replay_Mem(0))
            ch_Jiki1_1_Shot1_4_No = ch_Jiki1_1_Shot1_4_Replay_No(ch_Jiki1_1_Replay_Mem(0))
            ch_Jiki1_1_Shot1_5_Py_Ft = ch_Jiki1_1_Shot1_5_Replay_Ft(ch_Jiki1_1_Replay_Mem(0))
            ch_Jiki1_1_Shot1_5_No = ch_Jiki1_1_Shot1_5_Replay_No(ch_Jiki1_1_Replay_Mem(0))
            ch_Jiki1_1_Shot1_6_Py_Ft = ch_Jiki1_1_Shot1_6_Replay_Ft(ch_Jiki1_1_Replay_Mem(0))
            ch_Jiki1_1_Shot1_6_No = ch_Jiki1_1_Shot1_6_Replay_No(ch_Jiki1_1_Replay_Mem(0))
            ch_Jiki1_1_Shot1_7_Py_Ft = ch_Jiki1_1_Shot1_7_Replay_Ft(ch_Jiki1_1_Replay_Mem(0))
            ch_Jiki1_1_Shot1_7_No = ch_Jiki1_1_Shot1_7_Replay_No(ch_Jiki1_1_Replay_Mem(0))


        End If

    End Sub


    ''' <summary>
    ''' Runs only while ch_Jiki1_1_Active is 1. Each call applies a scripted entry when m_Back_No is
    ''' at least 1, velocity movement from game time 291, countdown of four counters, clamping, and
    ''' a 20-call up/down cycle of ch_Jiki1_1_BkfCnt1_1.
    ''' </summary>
    Public Sub MoveJiki1_1()

        If ch_Jiki1_1_Active <> 1 Then Exit Sub

        If m_Back_No >= 1 Then

            ' Game time 201 to 220 holds the object at Px (B360 - 50) / 2, the middle of the
            ' clamped Px range 0 to B360 - 50. Py is held at B480 + 280, below the B480 - 60 limit
            ' that applies later.
            If m_GameTime >= 201 And m_GameTime <= 220 Then
                ch_Jiki1_1_Px = (B360 - 50) / 2
                ch_Jiki1_1_Py = B480 + 280
            End If

            ' From 221 to 290 the object rises 5 px per call, so 70 calls take Py from B480 + 280
            ' to B480 - 70. That is just inside the B480 - 60 limit that starts at 291. Dy is set
            ' only for m_Back_No 1 to 8; any other value keeps whatever Dy already held.
            If m_GameTime >= 221 And m_GameTime <= 290 Then
                ch_Jiki1_1_Dx = 0
                If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then
                    ch_Jiki1_1_Dy = -5
                End If
                If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
                    ch_Jiki1_1_Dy = -5
                End If
                ch_Jiki1_1_Px += ch_Jiki1_1_Dx
                ch_Jiki1_1_Py += ch_Jiki1_1_Dy
            End If
            ' Game time 290 has already applied Dy -5 above. Clearing Dy here means the first step
            ' at 291 starts from rest, since Dx is already 0.
            If m_GameTime = 290 Then
                ch_Jiki1_1_Dy = 0
            End If

        End If

        ' Game time 3901 to 4000 forces Dy to -15 for any m_Back_No, but it is applied below only
        ' when m_Back_No is at least 1. The Py floor of 260 no longer applies then, so the object
        ' can keep moving toward smaller Py at 15 px per call.
        If m_GameTime >= 3901 And m_GameTime <= 4000 Then
            ch_Jiki1_1_Dy = -15
        End If

        If m_Back_No >= 1 Then

            ' From 291 the position follows Dx and Dy. This method changes them only at 221 to 290
            ' and at 3901 to 4000.
            If m_GameTime >= 291 Then
                ch_Jiki1_1_Px += ch_Jiki1_1_Dx
                ch_Jiki1_1_Py += ch_Jiki1_1_Dy
            End If

        End If

        ' Each of the four Sx/Sy counters drops by 1 per call and stops at 0, so a value of n
        ' reaches 0 after n calls.
        ch_Jiki1_1_Sx1_1 -= 1
        If ch_Jiki1_1_Sx1_1 <= 0 Then
            ch_Jiki1_1_Sx1_1 = 0
        End If
        ch_Jiki1_1_Sy1_1 -= 1
        If ch_Jiki1_1_Sy1_1 <= 0 Then
            ch_Jiki1_1_Sy1_1 = 0
        End If
        ch_Jiki1_1_Sx1_2 -= 1
        If ch_Jiki1_1_Sx1_2 <= 0 Then
            ch_Jiki1_1_Sx1_2 = 0
        End If
        ch_Jiki1_1_Sy1_2 -= 1
        If ch_Jiki1_1_Sy1_2 <= 0 Then
            ch_Jiki1_1_Sy1_2 = 0
        End If

        ' Clamping comes after movement, so neither the entry nor the velocity step can leave Px
        ' outside 0 to B360 - 50 or Py outside its time-dependent range from game time 221.
        If m_GameTime >= 221 Then

            If ch_Jiki1_1_Px <= 0 Then
                ch_Jiki1_1_Px = 0
            End If
            If ch_Jiki1_1_Px >= B360 - 50 Then
                ch_Jiki1_1_Px = B360 - 50
            End If

            If m_GameTime >= 221 And m_GameTime <= 3900 Then

                If ch_Jiki1_1_Py <= 260 Then
                    ch_Jiki1_1_Py = 260
                End If

            End If

            If m_GameTime >= 0 And m_GameTime <= 290 Then

                If ch_Jiki1_1_Py >= B480 + 320 Then
                    ch_Jiki1_1_Py = B480 + 320
                End If

            End If

            If m_GameTime >= 291 Then

                If ch_Jiki1_1_Py >= B480 - 60 Then
                    ch_Jiki1_1_Py = B480 - 60
                End If

            End If

        End If

        ' From 0, ch_Jiki1_1_BkfCt1_1 runs 1 to 20 and then wraps. BkfCnt1_1 gains 1 on counts 1
        ' to 10 and loses 1 on counts 11 to 20, so it swings 10 up and back every 20 calls. A
        ' count above 20 is reset to 0 by the last test.
        If ch_Jiki1_1_BkfCt1_1 >= 0 And ch_Jiki1_1_BkfCt1_1 <= 20 Then
            ch_Jiki1_1_BkfCt1_1 += 1
        End If
        If ch_Jiki1_1_BkfCt1_1 >= 1 And ch_Jiki1_1_BkfCt1_1 <= 10 Then
            ch_Jiki1_1_BkfCnt1_1 += 1
        End If
        If ch_Jiki1_1_BkfCt1_1 >= 11 And ch_Jiki1_1_BkfCt1_1 <= 20 Then
            ch_Jiki1_1_BkfCnt1_1 -= 1
        End If
        If ch_Jiki1_1_BkfCt1_1 >= 20 Then
            ch_Jiki1_1_BkfCt1_1 = 0
        End If

    End Sub

    ''' <summary>
    ''' Places shot slot m_Suu 10 px along Px and 30 px toward smaller Py from the object, at rest,
    ''' with Stf 1, Acnt 0 and Active 1. The loop later in MoveJiki1_1Shot1_1 gives it velocity on
    ''' the same call.
    ''' </summary>
    Private Sub PutJiki1_1Shot1_1(ByVal m_Suu As Integer)

        ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 10
        ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 30
        ch_Jiki1_1_Shot1_1_Dx(m_Suu) = 0
        ch_Jiki1_1_Shot1_1_Dy(m_Suu) = 0
        ch_Jiki1_1_Shot1_1_Stf(m_Suu) = 1
        ch_Jiki1_1_Shot1_1_Acnt(m_Suu) = 0
        ch_Jiki1_1_Shot1_1_Active(m_Suu) = 1

    End Sub


    Private Sub MoveJiki1_1Shot1_1()

        If ch_Jiki1_1_Shot1_1_Py_Ft = 1 Then

            ' While Py_Ft is 1, the stage counter advances each call and places a shot whenever it
            ' lands on a multiple of 3, into slot St / 3. At 27 it goes back to 0, so a new shot
            ' appears every 3 calls.
            ch_Jiki1_1_Shot1_1_Py_St += 1
            If ch_Jiki1_1_Shot1_1_Py_St = 0 Then PutJiki1_1Shot1_1(0)
            If ch_Jiki1_1_Shot1_1_Py_St = 3 Then PutJiki1_1Shot1_1(1)
            If ch_Jiki1_1_Shot1_1_Py_St = 6 Then PutJiki1_1Shot1_1(2)
            If ch_Jiki1_1_Shot1_1_Py_St = 9 Then PutJiki1_1Shot1_1(3)
            If ch_Jiki1_1_Shot1_1_Py_St = 12 Then PutJiki1_1Shot1_1(4)
            If ch_Jiki1_1_Shot1_1_Py_St = 15 Then PutJiki1_1Shot1_1(5)
            If ch_Jiki1_1_Shot1_1_Py_St = 18 Then PutJiki1_1Shot1_1(6)
            If ch_Jiki1_1_Shot1_1_Py_St = 21 Then PutJiki1_1Shot1_1(7)
            If ch_Jiki1_1_Shot1_1_Py_St = 24 Then PutJiki1_1Shot1_1(8)
            If ch_Jiki1_1_Shot1_1_Py_St = 27 Then PutJiki1_1Shot1_1(9)
            If ch_Jiki1_1_Shot1_1_Py_St >= 27 Then ch_Jiki1_1_Shot1_1_Py_St = 0

        End If

        Dim m_Suu As Integer

        For m_Suu = 0 To ch_Jiki1_1_Shot1_1_MAX

            If ch_Jiki1_1_Shot1_1_Active(m_Suu) <> 1 Then Continue For

            ' No 7 or 13 makes the shot accelerate: Dy starts at 0 and drops 2 each call. After 5
            ' calls it has therefore moved 2+4+6+8+10 = 30 px toward smaller Py. Any other No
            ' flies at a constant 30 px per call.
            If ch_Jiki1_1_Shot1_1_No = 7 Or ch_Jiki1_1_Shot1_1_No = 13 Then
                ch_Jiki1_1_Shot1_1_Dx(m_Suu) = 0
                ch_Jiki1_1_Shot1_1_Dy(m_Suu) += -2
            Else
                ch_Jiki1_1_Shot1_1_Dx(m_Suu) = 0
                ch_Jiki1_1_Shot1_1_Dy(m_Suu) = -30
            End If

            ch_Jiki1_1_Shot1_1_Px(m_Suu) += ch_Jiki1_1_Shot1_1_Dx(m_Suu)
            ch_Jiki1_1_Shot1_1_Py(m_Suu) += ch_Jiki1_1_Shot1_1_Dy(m_Suu)

            ' Leaving the band from -100 to HG768 + 100 parks the shot at Er5550 and deactivates
            ' it.
            If ch_Jiki1_1_Shot1_1_Py(m_Suu) <= -100 Or ch_Jiki1_1_Shot1_1_Py(m_Suu) >= HG768 + 100 Then
                ch_Jiki1_1_Shot1_1_Px(m_Suu) = Er5550
                ch_Jiki1_1_Shot1_1_Py(m_Suu) = Er5550
                ch_Jiki1_1_Shot1_1_Active(m_Suu) = 0
            End If

            Dim m_Suu2 As Integer

            ' Each Teki1_1 target is tested against the shot by box overlap. The shot box spans Px
            ' to Px + 30 and Py to Py + 30; the target box spans Px to Px + 30 and Py to Py + 60.
            ' The loop does not stop on a hit, so one shot can mark several targets in the same
            ' call.
            For m_Suu2 = 0 To ch_Teki1_1_MAX

                'レーザー判定
                If m_Suu2 >= 0 And m_Suu2 <= 53 Then

                    ' Targets 0 to 53 count only once their Py is at least 190. While m_Laser_On
                    ' is not 0, a hit still ends the shot and records Stb but leaves BonBon alone.
                    If ch_Teki1_1_Py(m_Suu2) >= 190 And _
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) + 30 >= ch_Teki1_1_Px(m_Suu2) And _
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) <= ch_Teki1_1_Px(m_Suu2) + 30 And _
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) + 30 >= ch_Teki1_1_Py(m_Suu2) And _
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) <= ch_Teki1_1_Py(m_Suu2) + 60 Then
                        If m_Laser_On = 0 Then
                            ch_Teki1_1_BonBon(m_Suu2) = 1
                        End If
                        ch_Jiki1_1_Shot1_1_Active(m_Suu) = 0
                        ch_Jiki1_1_Shot1_1_Stb(m_Suu, m_Suu2) = 1
                    End If

                End If

                'レーザー判定
                '最初の岩3個(54番目)
                If m_Suu2 = 54 Then

                    ' Target 54 counts from Py 160, and its BonBon is also held back before game
                    ' time 3200.
                    If ch_Teki1_1_Py(m_Suu2) >= 160 And _
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) + 30 >= ch_Teki1_1_Px(m_Suu2) And _
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) <= ch_Teki1_1_Px(m_Suu2) + 30 And _
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) + 30 >= ch_Teki1_1_Py(m_Suu2) And _
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) <= ch_Teki1_1_Py(m_Suu2) + 60 Then
                        If m_Laser_On = 0 Then
                            If m_GameTime >= 3200 Then
                                ch_Teki1_1_BonBon(m_Suu2) = 1
                            End If
                        End If
                        ch_Jiki1_1_Shot1_1_Active(m_Suu) = 0
                        ch_Jiki1_1_Shot1_1_Stb(m_Suu, m_Suu2) = 1
                    End If

                End If

                'レーザー判定
                '次の岩5個(55個目)
                If m_Suu2 = 55 Then

                    ' Target 55 counts only from Py 360. Between 191 and 359 neither this test nor
                    ' the Py <= 190 test below matches, so a shot passes it unmarked.
                    If ch_Teki1_1_Py(m_Suu2) >= 360 And _
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) + 30 >= ch_Teki1_1_Px(m_Suu2) And _
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) <= ch_Teki1_1_Px(m_Suu2) + 30 And _
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) + 30 >= ch_Teki1_1_Py(m_Suu2) And _
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) <= ch_Teki1_1_Py(m_Suu2) + 60 Then
                        If m_Laser_On = 0 Then
                            ch_Teki1_1_BonBon(m_Suu2) = 1
                        End If
                        ch_Jiki1_1_Shot1_1_Active(m_Suu) = 0
                        ch_Jiki1_1_Shot1_1_Stb(m_Suu, m_Suu2) = 1
                    End If

                End If

                If m_Suu2 >= 56 And m_Suu2 <= ch_Teki1_1_MAX Then

                    ' Targets from 56 upward set BonBon on any hit, whatever m_Laser_On is.
                    If ch_Teki1_1_Py(m_Suu2) >= 190 And _
                           ch_Jiki1_1_Shot1_1_Px(m_Suu) + 30 >= ch_Teki1_1_Px(m_Suu2) And _
                           ch_Jiki1_1_Shot1_1_Px(m_Suu) <= ch_Teki1_1_Px(m_Suu2) + 30 And _
                           ch_Jiki1_1_Shot1_1_Py(m_Suu) + 30 >= ch_Teki1_1_Py(m_Suu2) And _
                           ch_Jiki1_1_Shot1_1_Py(m_Suu) <= ch_Teki1_1_Py(m_Suu2) + 60 Then
                        ch_Teki1_1_BonBon(m_Suu2) = 1
                        ch_Jiki1_1_Shot1_1_Active(m_Suu) = 0
                        ch_Jiki1_1_Shot1_1_Stb(m_Suu, m_Suu2) = 1
                    End If

                End If

                '埒内
                If m_Suu2 >= 0 And m_Suu2 <= ch_Teki1_1_MAX Then

                    ' Targets at Py 190 or less only get Stb; the shot stays active and BonBon is
                    ' untouched. At exactly 190, both this test and the 190 test above can match.
                    If ch_Teki1_1_Py(m_Suu2) <= 190 And _
                           ch_Jiki1_1_Shot1_1_Px(m_Suu) + 30 >= ch_Teki1_1_Px(m_Suu2) And _
                           ch_Jiki1_1_Shot1_1_Px(m_Suu) <= ch_Teki1_1_Px(m_Suu2) + 30 And _
                           ch_Jiki1_1_Shot1_1_Py(m_Suu) + 30 >= ch_Teki1_1_Py(m_Suu2) And _
                           ch_Jiki1_1_Shot1_1_Py(m_Suu) <= ch_Teki1_1_Py(m_Suu2) + 60 Then
                        ch_Jiki1_1_Shot1_1_Stb(m_Suu, m_Suu2) = 1
                    End If

                End If

            Next m_Suu2

            Dim m_Suu3 As Integer, m_Suu4 As Integer, m_Suu5 As Integer, m_Suu6 As Integer

            For m_Suu3 = 0 To ch_Teki1_1_MAX
                For m_Suu4 = 0 To ch_Teki1_1_M_Val1_1_0_MAX

                    ' The M_Val1_1_0 objects of each Teki1_1 are tested once their y reaches B480
                    ' - 500. Their box is widened 10 px toward smaller x (x - 10 to x + 30) and is
                    ' 40 px tall. A hit sets their bonbon but leaves the shot active.
                    If ch_Teki1_1_M_Val1_1_0_y(m_Suu3, m_Suu4) >= B480 - 500 Then
                        If ch_Jiki1_1_Shot1_1_Px(m_Suu) + 30 >= ch_Teki1_1_M_Val1_1_0_x(m_Suu3, m_Suu4) - 10 And _
                               ch_Jiki1_1_Shot1_1_Px(m_Suu) <= ch_Teki1_1_M_Val1_1_0_x(m_Suu3, m_Suu4) + 30 And _
                               ch_Jiki1_1_Shot1_1_Py(m_Suu) + 30 >= ch_Teki1_1_M_Val1_1_0_y(m_Suu3, m_Suu4) And _
                               ch_Jiki1_1_Shot1_1_Py(m_Suu) <= ch_Teki1_1_M_Val1_1_0_y(m_Suu3, m_Suu4) + 40 Then
                            ch_Teki1_1_M_Val1_1_0_bonbon(m_Suu3, m_Suu4) = 1
                        End If
                    End If

                Next m_Suu4
            Next m_Suu3

            ' The same test is applied to the M_Val1_1_1 objects, bounded by
            ' ch_Teki1_1_M_Val1_1_1_MAX.
            For m_Suu5 = 0 To ch_Teki1_1_MAX
                For m_Suu6 = 0 To ch_Teki1_1_M_Val1_1_1_MAX

                    If ch_Teki1_1_M_Val1_1_1_y(m_Suu5, m_Suu6) >= B480 - 500 Then
                        If ch_Jiki1_1_Shot1_1_Px(m_Suu) + 30 >= ch_Teki1_1_M_Val1_1_1_x(m_Suu5, m_Suu6) - 10 And _
                               ch_Jiki1_1_Shot1_1_Px(m_Suu) <= ch_Teki1_1_M_Val1_1_1_x(m_Suu5, m_Suu6) + 30 And _
                               ch_Jiki1_1_Shot1_1_Py(m_Suu) + 30 >= ch_Teki1_1_M_Val1_1_1_y(m_Suu5, m_Suu6) And _
                               ch_Jiki1_1_Shot1_1_Py(m_Suu) <= ch_Teki1_1_M_Val1_1_1_y(m_Suu5, m_Suu6) + 40 Then
                            ch_Teki1_1_M_Val1_1_1_bonbon(m_Suu5, m_Suu6) = 1
                        End If
                    End If

                Next m_Suu6
            Next m_Suu5


        Next m_Suu

    End Sub


End Class
