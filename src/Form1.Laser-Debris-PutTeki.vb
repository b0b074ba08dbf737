' Runs the per-frame update for several game objects: a homing beam the player fires at each of
' enemy slots 0 to 55, the spark particles that hits on those enemies release, the debris thrown
' from the player once no lives remain, and the placing of enemies into free slots. Every routine
' reads and writes shared Form1 arrays indexed by enemy slot, beam segment and particle, and
' sparks and debris are parked at (-2550, -3550) when idle. Each Init routine must run before its
' Move partner, because Move treats an Active value of 0 as a request to launch. The beam drives
' the sparks: when a beam segment hits an enemy, it sets that segment's spark group back to 0, so
' MoveJiki1_1_Stb1_1_RayShot1_1 emits the group again from that enemy.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Advances every beam in three passes per call: arm beams for enemies low enough on screen,
    ''' launch one more segment of each running beam per frame while its counter runs from 0 to 20,
    ''' then steer, move and hit-test the launched segments. bl_Ray2_ww1_St is the per-beam frame
    ''' counter, bl_Ray2_ww1_Set_Active is 0 before arming, 1 while running and 2 when finished, and
    ''' a segment's active flag is 1 while flying and 2 once retired.
    ''' </summary>
    Public Sub MoveJiki1_1_Ray1_1()
        ' No beam moves unless m_Laser_On is exactly 1, including beams already in flight.
        If m_Laser_On <> 1 Then Return

        Dim ti2 As Integer
        Dim rr2 As Integer

        For ti2 = 0 To 55

            ' A beam arms only once its enemy's y has reached 30 and the beam is still at 0, so an
            ' enemy placed by PutTeki1_1 at y -500 gets no beam until it descends; nothing in this
            ' method returns a finished beam (2) to 0.
            If ch_Teki1_1_Py(ti2) >= 30 And bl_Ray2_ww1_Set_Active(ti2) = 0 Then
                ' Even slots start at the player's x + 10 and odd slots at x + 40, so the beams
                ' alternate between two origins 30 px apart.
                If (ti2 = 0 Or ti2 = 2 Or ti2 = 4 Or ti2 = 6 Or ti2 = 8 Or ti2 = 10 Or ti2 = 12 Or ti2 = 14 Or ti2 = 16 Or ti2 = 18 Or ti2 = 20 Or ti2 = 22 Or ti2 = 24 Or ti2 = 26 Or ti2 = 28 Or ti2 = 30 Or ti2 = 32 Or ti2 = 34 Or ti2 = 36 Or ti2 = 38 Or ti2 = 40 Or ti2 = 42 Or ti2 = 44 Or ti2 = 46 Or ti2 = 48 Or ti2 = 50 Or ti2 = 52 Or ti2 = 54) Then
                    ch_jiki1_Ray2_ww1_x(ti2) = ch_Jiki1_1_Px + 10
                    ch_jiki1_Ray2_ww1_y(ti2) = ch_Jiki1_1_Py + 50
                End If
                If (ti2 = 1 Or ti2 = 3 Or ti2 = 5 Or ti2 = 7 Or ti2 = 9 Or ti2 = 11 Or ti2 = 13 Or ti2 = 15 Or ti2 = 17 Or ti2 = 19 Or ti2 = 21 Or ti2 = 23 Or ti2 = 25 Or ti2 = 27 Or ti2 = 29 Or ti2 = 31 Or ti2 = 33 Or ti2 = 35 Or ti2 = 37 Or ti2 = 39 Or ti2 = 41 Or ti2 = 43 Or ti2 = 45 Or ti2 = 47 Or ti2 = 49 Or ti2 = 51 Or ti2 = 53 Or ti2 = 55) Then
                    ch_jiki1_Ray2_ww1_x(ti2) = ch_Jiki1_1_Px + 40
                    ch_jiki1_Ray2_ww1_y(ti2) = ch_Jiki1_1_Py + 50
                End If

                ' A negative start value is a delay in frames before the first segment leaves:
                ' most beams wait 15 frames, slots 51 to 53 wait 25, slot 55 waits 45, and slots
                ' 40, 41 and 54 wait 140. Example: the counter is raised in the same call that
                ' arms the beam, so -15 becomes -14 at once and reaches 0 on the 15th call.
                If (ti2 = 40 Or ti2 = 41) Then
                    bl_Ray2_ww1_St(ti2) = -140
                ElseIf ti2 >= 51 And ti2 <= 53 Then
                    bl_Ray2_ww1_St(ti2) = -25
                ElseIf (ti2 = 54) Then
                    bl_Ray2_ww1_St(ti2) = -140
                ElseIf (ti2 = 55) Then
                    bl_Ray2_ww1_St(ti2) = -45
                Else
                    bl_Ray2_ww1_St(ti2) = -15
                End If
                bl_Ray2_ww1_Set_Active(ti2) = 1
            End If

        Next ti2

        For ti2 = 0 To 55
            If bl_Ray2_ww1_Set_Active(ti2) = 1 Then

                bl_Ray2_ww1_St(ti2) = bl_Ray2_ww1_St(ti2) + 1


                ' When the delay ends, the origin is read again from the player's current
                ' position, and all 20 segment positions are stacked on it. Reads of segments that
                ' have not launched yet, such as the segment 16 and segment 19 checks below,
                ' therefore see the fresh origin.
                If bl_Ray2_ww1_St(ti2) = 0 Then

                    If (ti2 = 0 Or ti2 = 2 Or ti2 = 4 Or ti2 = 6 Or ti2 = 8 Or ti2 = 10 Or ti2 = 12 Or ti2 = 14 Or ti2 = 16 Or ti2 = 18 Or ti2 = 20 Or ti2 = 22 Or ti2 = 24 Or ti2 = 26 Or ti2 = 28 Or ti2 = 30 Or ti2 = 32 Or ti2 = 34 Or ti2 = 36 Or ti2 = 38 Or ti2 = 40 Or ti2 = 42 Or ti2 = 44 Or ti2 = 46 Or ti2 = 48 Or ti2 = 50 Or ti2 = 52 Or ti2 = 54) Then
                        ch_jiki1_Ray2_ww1_x(ti2) = ch_Jiki1_1_Px + 10
                        ch_jiki1_Ray2_ww1_y(ti2) = ch_Jiki1_1_Py + 50
                    End If
                    If (ti2 = 1 Or ti2 = 3 Or ti2 = 5 Or ti2 = 7 Or ti2 = 9 Or ti2 = 11 Or ti2 = 13 Or ti2 = 15 Or ti2 = 17 Or ti2 = 19 Or ti2 = 21 Or ti2 = 23 Or ti2 = 25 Or ti2 = 27 Or ti2 = 29 Or ti2 = 31 Or ti2 = 33 Or ti2 = 35 Or ti2 = 37 Or ti2 = 39 Or ti2 = 41 Or ti2 = 43 Or ti2 = 45 Or ti2 = 47 Or ti2 = 49 Or ti2 = 51 Or ti2 = 53 Or ti2 = 55) Then
                        ch_jiki1_Ray2_ww1_x(ti2) = ch_Jiki1_1_Px + 40
                        ch_jiki1_Ray2_ww1_y(ti2) = ch_Jiki1_1_Py + 50
                    End If

                    For rr2 = 0 To 20 - 1
                        sp_bl_1y_Ray2_ww1_x(ti2, rr2) = ch_jiki1_Ray2_ww1_x(ti2) + 1
                        sp_bl_1y_Ray2_ww1_y(ti2, rr2) = ch_jiki1_Ray2_ww1_y(ti2) + 1
                    Next rr2

                End If

                ' One segment launches per frame: segment k is set up on the frame St equals k. Dr
                ' starts at π and Dr2 is the angle from the segment to the enemy's centre (Px +
                ' 15, Py + 15), so the heading Dr + Dr2 first points directly away from the enemy;
                ' rot stores that heading in degrees.
                If bl_Ray2_ww1_St(ti2) >= 0 And bl_Ray2_ww1_St(ti2) <= 20 Then
                    sp_bl_1y_Ray2_ww1_x(ti2, bl_Ray2_ww1_St(ti2)) = ch_jiki1_Ray2_ww1_x(ti2) + 1
                    sp_bl_1y_Ray2_ww1_y(ti2, bl_Ray2_ww1_St(ti2)) = ch_jiki1_Ray2_ww1_y(ti2) + 1
                    bl_Ray2_ww1_Dr(ti2, bl_Ray2_ww1_St(ti2)) = (Math.PI)
                    bl_Ray2_ww1_Dr2(ti2, bl_Ray2_ww1_St(ti2)) = Math.Atan2((ch_Teki1_1_Py(ti2) + 15) - sp_bl_1y_Ray2_ww1_y(ti2, bl_Ray2_ww1_St(ti2)), (ch_Teki1_1_Px(ti2) + 15) - sp_bl_1y_Ray2_ww1_x(ti2, bl_Ray2_ww1_St(ti2)))
                    bl_Ray2_ww1_D_Mt(ti2, bl_Ray2_ww1_St(ti2)) = (bl_Ray2_ww1_Dr(ti2, bl_Ray2_ww1_St(ti2)) + bl_Ray2_ww1_Dr2(ti2, bl_Ray2_ww1_St(ti2))) * (180 / Math.PI)
                    sp_bl_1y_Ray2_ww1_rot(ti2, bl_Ray2_ww1_St(ti2)) = bl_Ray2_ww1_D_Mt(ti2, bl_Ray2_ww1_St(ti2))
                    bl_Ray2_ww1_dx(ti2, bl_Ray2_ww1_St(ti2)) = 0
                    bl_Ray2_ww1_dy(ti2, bl_Ray2_ww1_St(ti2)) = 0
                    bl_Ray2_ww1_D_Mv(ti2, bl_Ray2_ww1_St(ti2)) = 0
                    sp_bl_1y_Ray2_ww1_active(ti2, bl_Ray2_ww1_St(ti2)) = 1
                End If
            End If
        Next ti2

        For ti2 = 0 To 55
            For rr2 = 0 To 20 - 1
                ' Segment rr2 launched when St equalled rr2, so St - rr2 is its age in frames;
                ' ages 0 to 20 form the curving phase, and age 21 onward is the direct phase.
                If sp_bl_1y_Ray2_ww1_active(ti2, rr2) = 1 Then
                    If bl_Ray2_ww1_St(ti2) >= 0 + rr2 And bl_Ray2_ww1_St(ti2) <= 20 + rr2 Then

                        ' While curving, Dr turns by π/21 per frame, downward for odd slots and
                        ' upward for even ones, so beams from the two origins bend to opposite
                        ' sides. After 21 steps (ages 0 to 20), Dr has gone from π to 0 for odd
                        ' slots or to 2π for even ones, and the heading Dr + Dr2 then points
                        ' straight at the enemy.
                        If (ti2 = 1 Or ti2 = 3 Or ti2 = 5 Or ti2 = 7 Or ti2 = 9 Or ti2 = 11 Or ti2 = 13 Or ti2 = 15 Or ti2 = 17 Or ti2 = 19 Or ti2 = 21 Or ti2 = 23 Or ti2 = 25 Or ti2 = 27 Or ti2 = 29 Or ti2 = 31 Or ti2 = 33 Or ti2 = 35 Or ti2 = 37 Or ti2 = 39 Or ti2 = 41 Or ti2 = 43 Or ti2 = 45 Or ti2 = 47 Or ti2 = 49 Or ti2 = 51 Or ti2 = 53 Or ti2 = 55) Then
                            bl_Ray2_ww1_Dr(ti2, rr2) = bl_Ray2_ww1_Dr(ti2, rr2) - Math.PI / 21
                        End If
                        If (ti2 = 0 Or ti2 = 2 Or ti2 = 4 Or ti2 = 6 Or ti2 = 8 Or ti2 = 10 Or ti2 = 12 Or ti2 = 14 Or ti2 = 16 Or ti2 = 18 Or ti2 = 20 Or ti2 = 22 Or ti2 = 24 Or ti2 = 26 Or ti2 = 28 Or ti2 = 30 Or ti2 = 32 Or ti2 = 34 Or ti2 = 36 Or ti2 = 38 Or ti2 = 40 Or ti2 = 42 Or ti2 = 44 Or ti2 = 46 Or ti2 = 48 Or ti2 = 50 Or ti2 = 52 Or ti2 = 54) Then
                            bl_Ray2_ww1_Dr(ti2, rr2) = bl_Ray2_ww1_Dr(ti2, rr2) + Math.PI / 21
                        End If
                        ' Dr2 is recomputed each frame from the segment's current position, so the
                        ' curve follows an enemy that moves.
                        bl_Ray2_ww1_Dr2(ti2, rr2) = Math.Atan2((ch_Teki1_1_Py(ti2) + 15) - sp_bl_1y_Ray2_ww1_y(ti2, rr2), (ch_Teki1_1_Px(ti2) + 15) - sp_bl_1y_Ray2_ww1_x(ti2, rr2))
                        bl_Ray2_ww1_D_Mt(ti2, rr2) = (bl_Ray2_ww1_Dr(ti2, rr2) + bl_Ray2_ww1_Dr2(ti2, rr2)) * (180 / Math.PI)
                        sp_bl_1y_Ray2_ww1_rot(ti2, rr2) = bl_Ray2_ww1_D_Mt(ti2, rr2)
                        ' Both branches set the same step: 10 times the cosine and 9 times the
                        ' sine of the heading. For an m_Back_No outside 1 to 8, dx and dy keep
                        ' their last values, which are 0 from launch, so the segment does not
                        ' move.
                        If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then
                            bl_Ray2_ww1_dx(ti2, rr2) = 10 * Math.Cos(bl_Ray2_ww1_Dr(ti2, rr2) + bl_Ray2_ww1_Dr2(ti2, rr2))
                            bl_Ray2_ww1_dy(ti2, rr2) = 9 * Math.Sin(bl_Ray2_ww1_Dr(ti2, rr2) + bl_Ray2_ww1_Dr2(ti2, rr2))
                        End If
                        If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
                            bl_Ray2_ww1_dx(ti2, rr2) = 10 * Math.Cos(bl_Ray2_ww1_Dr(ti2, rr2) + bl_Ray2_ww1_Dr2(ti2, rr2))
                            bl_Ray2_ww1_dy(ti2, rr2) = 9 * Math.Sin(bl_Ray2_ww1_Dr(ti2, rr2) + bl_Ray2_ww1_Dr2(ti2, rr2))
                        End If
                        sp_bl_1y_Ray2_ww1_x(ti2, rr2) = sp_bl_1y_Ray2_ww1_x(ti2, rr2) + bl_Ray2_ww1_dx(ti2, rr2)
                        sp_bl_1y_Ray2_ww1_y(ti2, rr2) = sp_bl_1y_Ray2_ww1_y(ti2, rr2) + bl_Ray2_ww1_dy(ti2, rr2)
                    End If

                    ' From age 21, Dr no longer changes and is 0 or 2π, so the heading reduces to
                    ' Dr2 and the segment flies straight at the enemy's centre in steps of 30;
                    ' movement again depends on m_Back_No being 1 to 8.
                    If bl_Ray2_ww1_St(ti2) >= 21 + rr2 Then
                        bl_Ray2_ww1_Dr2(ti2, rr2) = Math.Atan2((ch_Teki1_1_Py(ti2) + 15) - sp_bl_1y_Ray2_ww1_y(ti2, rr2), (ch_Teki1_1_Px(ti2) + 15) - sp_bl_1y_Ray2_ww1_x(ti2, rr2))
                        bl_Ray2_ww1_D_Mt(ti2, rr2) = (bl_Ray2_ww1_Dr(ti2, rr2) + bl_Ray2_ww1_Dr2(ti2, rr2)) * (180 / Math.PI)
                        sp_bl_1y_Ray2_ww1_rot(ti2, rr2) = bl_Ray2_ww1_D_Mt(ti2, rr2)
                        If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then
                            bl_Ray2_ww1_dx(ti2, rr2) = 30 * Math.Cos(bl_Ray2_ww1_Dr(ti2, rr2) + bl_Ray2_ww1_Dr2(ti2, rr2))
                            bl_Ray2_ww1_dy(ti2, rr2) = 30 * Math.Sin(bl_Ray2_ww1_Dr(ti2, rr2) + bl_Ray2_ww1_Dr2(ti2, rr2))
                        End If
                        If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
                            bl_Ray2_ww1_dx(ti2, rr2) = 30 * Math.Cos(bl_Ray2_ww1_Dr(ti2, rr2) + bl_Ray2_ww1_Dr2(ti2, rr2))
                            bl_Ray2_ww1_dy(ti2, rr2) = 30 * Math.Sin(bl_Ray2_ww1_Dr(ti2, rr2) + bl_Ray2_ww1_Dr2(ti2, rr2))
                        End If
                        sp_bl_1y_Ray2_ww1_x(ti2, rr2) = sp_bl_1y_Ray2_ww1_x(ti2, rr2) + bl_Ray2_ww1_dx(ti2, rr2)
                        sp_bl_1y_Ray2_ww1_y(ti2, rr2) = sp_bl_1y_Ray2_ww1_y(ti2, rr2) + bl_Ray2_ww1_dy(ti2, rr2)
                    End If
                    ' Only segments 1 to 16 take the hit test and the bounds test. Segment 19 is
                    ' retired only through the nested check below, and segments 0, 17 and 18 stop
                    ' moving only once St is pushed out of range.
                    If rr2 >= 1 And rr2 <= 16 Then

                        ' The hit box is 30 px either side of the enemy's Px and Py, not of the Px
                        ' + 15 centre the segments steer toward. A hit retires the segment and
                        ' sets every spark in group (ti2, rr2), from 0 through MAX inclusive, to
                        ' 0, which the spark routine treats as a request to emit from this enemy.
                        If sp_bl_1y_Ray2_ww1_x(ti2, rr2) > ch_Teki1_1_Px(ti2) - 30 And sp_bl_1y_Ray2_ww1_x(ti2, rr2) < ch_Teki1_1_Px(ti2) + 30 And sp_bl_1y_Ray2_ww1_y(ti2, rr2) > ch_Teki1_1_Py(ti2) - 30 And sp_bl_1y_Ray2_ww1_y(ti2, rr2) < ch_Teki1_1_Py(ti2) + 30 Then
                            sp_bl_1y_Ray2_ww1_active(ti2, rr2) = 2
                            Dim ri2 As Integer
                            For ri2 = 0 To ch_Jiki1_1_Stb1_1_RayShot1_1_MAX
                                ch_Jiki1_1_Stb1_1_RayShot1_1_Active(ti2, rr2, ri2) = 0
                            Next ri2
                            sp_bl_1y_Ray2_ww1_rot(ti2, rr2) = 0

                            'mahakatugeki-----------------------------------------------------------------------------------------------
                            If sp_bl_1y_Ray2_ww1_x(ti2, 16) > ch_Teki1_1_Px(ti2) - 40 And sp_bl_1y_Ray2_ww1_x(ti2, 16) < ch_Teki1_1_Px(ti2) + 40 And sp_bl_1y_Ray2_ww1_y(ti2, 16) > ch_Teki1_1_Py(ti2) - 40 And sp_bl_1y_Ray2_ww1_y(ti2, 16) < ch_Teki1_1_Py(ti2) + 30 Then
                                ' This check runs only inside a hit by some segment 1 to 16, and
                                ' it needs segment 16 to lie within -40 to +40 of Px and -40 to
                                ' +30 of Py. Example: segment 16 at Px + 35 passes this box but
                                ' fails the ±30 one. On success, ch_Teki1_1_BonBon is set to 1 and
                                ' the whole beam ends: Set_Active 2 stops both re-arming and
                                ' launching, and St = -1000 falls outside both movement ranges, so
                                ' any unretired segment freezes.
                                ch_Teki1_1_BonBon(ti2) = 1
                                sp_bl_1y_Ray2_ww1_active(ti2, 16) = 2
                                bl_Ray2_ww1_Set_Active(ti2) = 2
                                bl_Ray2_ww1_St(ti2) = -1000
                                sp_bl_1y_Ray2_ww1_rot(ti2, 20) = 0
                            End If

                        End If
                        ' Segments are retired 800 px outside the B360 by B480 field. The beam as
                        ' a whole ends only once segment 19 is also out.
                        If sp_bl_1y_Ray2_ww1_x(ti2, rr2) > B360 + 800 Or sp_bl_1y_Ray2_ww1_x(ti2, rr2) < 0 - 800 Or sp_bl_1y_Ray2_ww1_y(ti2, rr2) > B480 + 800 Or sp_bl_1y_Ray2_ww1_y(ti2, rr2) < 0 - 800 Then
                            sp_bl_1y_Ray2_ww1_active(ti2, rr2) = 2
                            sp_bl_1y_Ray2_ww1_rot(ti2, rr2) = 0

                            ' Segment 19 is examined only during a pass in which some segment from
                            ' 1 to 16 has just gone out of bounds.
                            If sp_bl_1y_Ray2_ww1_x(ti2, 19) > B360 + 800 Or sp_bl_1y_Ray2_ww1_x(ti2, 19) < 0 - 800 Or sp_bl_1y_Ray2_ww1_y(ti2, 19) > B480 + 800 Or sp_bl_1y_Ray2_ww1_y(ti2, 19) < 0 - 800 Then
                                sp_bl_1y_Ray2_ww1_active(ti2, 19) = 2
                                bl_Ray2_ww1_Set_Active(ti2) = 2
                                bl_Ray2_ww1_St(ti2) = -1000
                                sp_bl_1y_Ray2_ww1_rot(ti2, 20) = 0
                            End If
                        End If


                    End If


                End If
            Next rr2
        Next ti2

    End Sub

    ''' <summary>
    ''' Parks every spark for enemy slots 0 to ch_Teki1_1_MAX, groups 0 to 21 and particles 0 to
    ''' MAX, and sets each one to Active 0. The next MoveJiki1_1_Stb1_1_RayShot1_1 call, which
    ''' covers slots 0 to 55, therefore launches all of their sparks at once.
    ''' </summary>
    Public Sub InitJiki1_1_Stb1_1_RayShot1_1()

        Dim ti1_1 As Integer
        Dim ti2 As Integer
        Dim ti3 As Integer

        For ti1_1 = 0 To ch_Teki1_1_MAX
            For ti2 = 0 To 21
                For ti3 = 0 To ch_Jiki1_1_Stb1_1_RayShot1_1_MAX
                    ch_Jiki1_1_Stb1_1_RayShot1_1_Px(ti1_1, ti2, ti3) = -2550
                    ch_Jiki1_1_Stb1_1_RayShot1_1_Py(ti1_1, ti2, ti3) = -3550
                    ch_Jiki1_1_Stb1_1_RayShot1_1_Dx(ti1_1, ti2, ti3) = 0
                    ch_Jiki1_1_Stb1_1_RayShot1_1_Dy(ti1_1, ti2, ti3) = 0
                    ch_Jiki1_1_Stb1_1_RayShot1_1_Active(ti1_1, ti2, ti3) = 0
                    ch_Jiki1_1_Stb1_1_RayShot1_1_Sxyct(ti1_1, ti2, ti3) = 0
                Next ti3
            Next ti2
        Next ti1_1

    End Sub

    ''' <summary>
    ''' Sparks cycle through Active 0 (ready), 1 (flying) and 2 (spent). A ready spark is launched
    ''' from its enemy and moved in the same pass. A spent spark stays parked until something sets
    ''' it back to 0, as the beam hit does.
    ''' </summary>
    Public Sub MoveJiki1_1_Stb1_1_RayShot1_1()
        Dim ch_Jiki1_1_Stb1_1_RayShot1_1_Ransu As New System.Random()


        Dim ti1_1 As Integer
        Dim ti2 As Integer
        Dim ti3 As Integer

        For ti1_1 = 0 To 55
            For ti2 = 0 To 21
                For ti3 = 0 To ch_Jiki1_1_Stb1_1_RayShot1_1_MAX

                    If ch_Jiki1_1_Stb1_1_RayShot1_1_Active(ti1_1, ti2, ti3) = 0 Then

                        ' The start point is (Px + 15, Py + 25) of the enemy in slot ti1_1, read
                        ' at the moment of launch.
                        ch_Jiki1_1_Stb1_1_RayShot1_1_Px(ti1_1, ti2, ti3) = ch_Teki1_1_Px(ti1_1) + 15
                        ch_Jiki1_1_Stb1_1_RayShot1_1_Py(ti1_1, ti2, ti3) = ch_Teki1_1_Py(ti1_1) + 25

                        ' Next(20) - Next(20) ranges from -19 to 19, so after the -4 each
                        ' component lies between -23 and 15, leaning negative. Example: draws of 3
                        ' and 12 give 3 - 12 - 4 = -13.
                        ch_Jiki1_1_Stb1_1_RayShot1_1_Dx(ti1_1, ti2, ti3) = ch_Jiki1_1_Stb1_1_RayShot1_1_Ransu.Next(20) - ch_Jiki1_1_Stb1_1_RayShot1_1_Ransu.Next(20) - 4
                        ch_Jiki1_1_Stb1_1_RayShot1_1_Dy(ti1_1, ti2, ti3) = ch_Jiki1_1_Stb1_1_RayShot1_1_Ransu.Next(20) - ch_Jiki1_1_Stb1_1_RayShot1_1_Ransu.Next(20) - 4

                        ch_Jiki1_1_Stb1_1_RayShot1_1_Active(ti1_1, ti2, ti3) = 1
                        ch_Jiki1_1_Stb1_1_RayShot1_1_Sxyct(ti1_1, ti2, ti3) = 0
                    End If

                    If ch_Jiki1_1_Stb1_1_RayShot1_1_Active(ti1_1, ti2, ti3) = 1 Then


                        ch_Jiki1_1_Stb1_1_RayShot1_1_Px(ti1_1, ti2, ti3) += ch_Jiki1_1_Stb1_1_RayShot1_1_Dx(ti1_1, ti2, ti3)
                        ch_Jiki1_1_Stb1_1_RayShot1_1_Py(ti1_1, ti2, ti3) += ch_Jiki1_1_Stb1_1_RayShot1_1_Dy(ti1_1, ti2, ti3)


                        ' After this frame's move, a horizontal step from -4 to 0 is replaced by
                        ' -20, so no spark keeps such a step beyond its first frame. Example:
                        ' draws of 10 and 8 give Dx = -2; the spark moves -2 now and -20 on every
                        ' later frame.
                        If ch_Jiki1_1_Stb1_1_RayShot1_1_Dx(ti1_1, ti2, ti3) >= -4 And ch_Jiki1_1_Stb1_1_RayShot1_1_Dx(ti1_1, ti2, ti3) <= 0 Then ch_Jiki1_1_Stb1_1_RayShot1_1_Dx(ti1_1, ti2, ti3) = -20
                        If ch_Jiki1_1_Stb1_1_RayShot1_1_Dy(ti1_1, ti2, ti3) = 0 Then ch_Jiki1_1_Stb1_1_RayShot1_1_Dy(ti1_1, ti2, ti3) = 0

                        ' Leaving the field by 100 px on any side parks the spark as spent (2)
                        ' rather than ready, so it does not relaunch on its own.
                        If ch_Jiki1_1_Stb1_1_RayShot1_1_Px(ti1_1, ti2, ti3) <= 0 - 100 Or ch_Jiki1_1_Stb1_1_RayShot1_1_Px(ti1_1, ti2, ti3) >= B360 + 100 _
                        Or ch_Jiki1_1_Stb1_1_RayShot1_1_Py(ti1_1, ti2, ti3) <= 0 - 100 Or ch_Jiki1_1_Stb1_1_RayShot1_1_Py(ti1_1, ti2, ti3) >= B480 + 100 Then
                            ch_Jiki1_1_Stb1_1_RayShot1_1_Px(ti1_1, ti2, ti3) = -2550
                            ch_Jiki1_1_Stb1_1_RayShot1_1_Py(ti1_1, ti2, ti3) = -3550
                            ch_Jiki1_1_Stb1_1_RayShot1_1_Active(ti1_1, ti2, ti3) = 2
                        End If
                    End If

                Next ti3
            Next ti2
        Next ti1_1


    End Sub



    ''' <summary>
    ''' Parks every debris piece at (-2550, -3550) with zero velocity and Active 0, and resets the
    ''' shared counter.
    ''' </summary>
    Public Sub InitJiki1_1_Bakuhatuen1_1_0()
        Dim ti2 As Integer
        For ti2 = 0 To ch_Jiki1_1_Bakuhatuen1_1_0_MAX
            ch_Jiki1_1_Bakuhatuen1_1_0_x(ti2) = -2550
            ch_Jiki1_1_Bakuhatuen1_1_0_y(ti2) = -3550
            ch_Jiki1_1_Bakuhatuen1_1_0_dx(ti2) = 0
            ch_Jiki1_1_Bakuhatuen1_1_0_dy(ti2) = 0
            ch_Jiki1_1_Bakuhatuen1_1_0_bonbon(ti2) = 0
            ch_Jiki1_1_Bakuhatuen1_1_0_bonbon_cnt(ti2) = 0
            ch_Jiki1_1_Bakuhatuen1_1_0_active(ti2) = 0
        Next ti2
        ch_Jiki1_1_Bakuhatuen1_1_0_cnt = 0

    End Sub

    ''' <summary>
    ''' Debris spawns only while m_Jiki_Suu is 0 or less and ch_Jiki1_1_BonBon_Cnt is between 1 and
    ''' 18; during that window, every idle piece launches from the player's (Px + 30, Py + 30).
    ''' Unlike a spark, a piece that leaves the field returns to Active 0, so inside the window it
    ''' relaunches on the next call. Outside the window, pieces already in flight keep moving until
    ''' they leave.
    ''' </summary>
    Public Sub MoveJiki1_1_Bakuhatuen1_1_0()
        Dim ch_Jiki1_1_Bakuhatuen1_1_0_Ransu As New System.Random()
        Dim ti2 As Integer
        For ti2 = 0 To ch_Jiki1_1_Bakuhatuen1_1_0_MAX
            'zanki now
            If m_Jiki_Suu <= 0 Then

                If ch_Jiki1_1_BonBon_Cnt >= 1 And ch_Jiki1_1_BonBon_Cnt <= 18 Then
                    If ch_Jiki1_1_Bakuhatuen1_1_0_active(ti2) = 0 Then
                        ch_Jiki1_1_Bakuhatuen1_1_0_x(ti2) = ch_Jiki1_1_Px + 30
                        ch_Jiki1_1_Bakuhatuen1_1_0_y(ti2) = ch_Jiki1_1_Py + 30
                        ' Next(64) - Next(64) ranges from -63 to 63, so with the -16 each step
                        ' lies between -79 and 47 px. Example: draws of 40 and 8 give 40 - 8 - 16
                        ' = 16.
                        ch_Jiki1_1_Bakuhatuen1_1_0_dx(ti2) = ch_Jiki1_1_Bakuhatuen1_1_0_Ransu.Next(32 * 2) - ch_Jiki1_1_Bakuhatuen1_1_0_Ransu.Next(32 * 2) - 16
                        ch_Jiki1_1_Bakuhatuen1_1_0_dy(ti2) = ch_Jiki1_1_Bakuhatuen1_1_0_Ransu.Next(32 * 2) - ch_Jiki1_1_Bakuhatuen1_1_0_Ransu.Next(32 * 2) - 16

                        ch_Jiki1_1_Bakuhatuen1_1_0_bonbon(ti2) = 0
                        ch_Jiki1_1_Bakuhatuen1_1_0_bonbon_cnt(ti2) = 0
                        ch_Jiki1_1_Bakuhatuen1_1_0_active(ti2) = 1
                    End If
                End If

            End If

            If ch_Jiki1_1_Bakuhatuen1_1_0_active(ti2) = 1 Then


                ch_Jiki1_1_Bakuhatuen1_1_0_x(ti2) += ch_Jiki1_1_Bakuhatuen1_1_0_dx(ti2)
                ch_Jiki1_1_Bakuhatuen1_1_0_y(ti2) += ch_Jiki1_1_Bakuhatuen1_1_0_dy(ti2)

                If ch_Jiki1_1_Bakuhatuen1_1_0_dx(ti2) = 0 Then ch_Jiki1_1_Bakuhatuen1_1_0_dx(ti2) = 0
                ' A piece drawn with dy = 0 makes no vertical move on its first frame and then
                ' moves by -20 every frame. Example: draws of 20 and 4 give 20 - 4 - 16 = 0.
                If ch_Jiki1_1_Bakuhatuen1_1_0_dy(ti2) = 0 Then ch_Jiki1_1_Bakuhatuen1_1_0_dy(ti2) = -20

                ' The off-field margin is 100 px beyond the B360 by B480 field, the same as for
                ' sparks.
                If ch_Jiki1_1_Bakuhatuen1_1_0_x(ti2) <= 0 - 100 Or ch_Jiki1_1_Bakuhatuen1_1_0_x(ti2) >= B360 + 100 Or ch_Jiki1_1_Bakuhatuen1_1_0_y(ti2) <= 0 - 100 Or ch_Jiki1_1_Bakuhatuen1_1_0_y(ti2) >= B480 + 100 Then

                    ch_Jiki1_1_Bakuhatuen1_1_0_x(ti2) = -2550
                    ch_Jiki1_1_Bakuhatuen1_1_0_y(ti2) = -3550
                    ch_Jiki1_1_Bakuhatuen1_1_0_active(ti2) = 0
                End If

            End If

        Next ti2

    End Sub


    ''' <summary>
    ''' Fills slot ti1_1 only if it is inactive; an occupied slot is left untouched, and the caller
    ''' gets no sign of which happened. The enemy starts at y -500 and a random x, with ADD_DX and
    ''' ADD_DY stored as its Dx and Dy. All per-enemy counters and both BonBon fields are reset
    ''' before Active becomes 1. The Random is Static, so a single generator serves every call.
    ''' </summary>
    Private Sub PutTeki1_1(ByVal ti1_1 As Integer, ByVal ADD_DX As Integer, ByVal ADD_DY As Integer)
        Static ch_Ransu1 As New System.Random()


        If ch_Teki1_1_Active(ti1_1) = 0 Then
            ' Next(B360 - 30) gives 0 to B360 - 31 and throws if B360 is below 30.
            ch_Teki1_1_Px(ti1_1) = ch_Ransu1.Next(B360 - 30)
            ch_Teki1_1_Py(ti1_1) = 0 - 500
            ch_Teki1_1_Dx(ti1_1) = ADD_DX
            ch_Teki1_1_Dy(ti1_1) = ADD_DY

            ch_Teki1_1_Mrt1_1(ti1_1) = 0
            ch_Teki1_1_Mr1_1(ti1_1) = 0
            ch_Teki1_1_Drt1_1(ti1_1) = 0
            ch_Teki1_1_Dr1_1(ti1_1) = 0

            ch_Teki1_1_Rt1_1(ti1_1) = 0
            ch_Teki1_1_Rot1_1(ti1_1) = 0

            ch_Teki1_1_Rt1_2(ti1_1) = 0
            ch_Teki1_1_Rot1_2(ti1_1) = 0

            ch_Teki1_1_Rt1_3(ti1_1) = 0
            ch_Teki1_1_Rot1_3(ti1_1) = 0

            ch_Teki1_1_Rt1_4(ti1_1) = 0
            ch_Teki1_1_Rt1_5(ti1_1) = 0
            ch_Teki1_1_Rt1_6(ti1_1) = 0
            ch_Teki1_1_Rt1_7(ti1_1) = 0
            ch_Teki1_1_Rt1_8(ti1_1) = 0

            ch_Teki1_1_Sxyt1_1(ti1_1) = 0
            ch_Teki1_1_Sx1_1(ti1_1) = 0
            ch_Teki1_1_Sx1_2(ti1_1) = 0
            ch_Teki1_1_Sy1_1(ti1_1) = 0
            ch_Teki1_1_Sy1_2(ti1_1) = 0

            ch_Teki1_1_BkfCt1_1(ti1_1) = 0
            ch_Teki1_1_BkfCnt1_1(ti1_1) = 0

            ch_Teki1_1_Acnt1_1(ti1_1) = 0
            ch_Teki1_1_Acn1_1(ti1_1) = 0

            ch_Teki1_1_BonBon(ti1_1) = 0
            ch_Teki1_1_BonBon_Cnt(ti1_1) = 0


            ch_Teki1_1_Active(ti1_1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Works like PutTeki1_1, except the caller supplies the start position instead of it being
    ''' drawn at random.
    ''' </summary>
    Private Sub PutTeki1_1p(ByVal ti1_1 As Integer, ByVal PUT_PX As Integer, ByVal PUT_PY As Integer, ByVal ADD_DX As Integer, ByVal ADD_DY As Integer)
        If ch_Teki1_1_Active(ti1_1) = 0 Then
            ch_Teki1_1_Px(ti1_1) = PUT_PX
            ch_Teki1_1_Py(ti1_1) = PUT_PY
            ch_Teki1_1_Dx(ti1_1) = ADD_DX
            ch_Teki1_1_Dy(ti1_1) = ADD_DY

            ch_Teki1_1_Mrt1_1(ti1_1) = 0
            ch_Teki1_1_Mr1_1(ti1_1) = 0
            ch_Teki1_1_Drt1_1(ti1_1) = 0
            ch_Teki1_1_Dr1_1(ti1_1) = 0

            ch_Teki1_1_Rt1_1(ti1_1) = 0
            ch_Teki1_1_Rot1_1(ti1_1) = 0

            ch_Teki1_1_Rt1_2(ti1_1) = 0
            ch_Teki1_1_Rot1_2(ti1_1) = 0

            ch_Teki1_1_Rt1_3(ti1_1) = 0
            ch_Teki1_1_Rot1_3(ti1_1) = 0

            ch_Teki1_1_Rt1_4(ti1_1) = 0
            ch_Teki1_1_Rt1_5(ti1_1) = 0
            ch_Teki1_1_Rt1_6(ti1_1) = 0
            ch_Teki1_1_Rt1_7(ti1_1) = 0
            ch_Teki1_1_Rt1_8(ti1_1) = 0

            ch_Teki1_1_Sxyt1_1(ti1_1) = 0
            ch_Teki1_1_Sx1_1(ti1_1) = 0
            ch_Teki1_1_Sx1_2(ti1_1) = 0
            ch_Teki1_1_Sy1_1(ti1_1) = 0
            ch_Teki1_1_Sy1_2(ti1_1) = 0

            ch_Teki1_1_BkfCt1_1(ti1_1) = 0
            ch_Teki1_1_BkfCnt1_1(ti1_1) = 0

            ' Slots 126 to 165 start with ch_Teki1_1_Acn1_1 at 4; every other slot starts at 0, as
            ' in PutTeki1_1.
            If ti1_1 >= 126 And ti1_1 <= 165 Then
                ch_Teki1_1_Acnt1_1(ti1_1) = 0
                ch_Teki1_1_Acn1_1(ti1_1) = 4
            Else
                ch_Teki1_1_Acnt1_1(ti1_1) = 0
                ch_Teki1_1_Acn1_1(ti1_1) = 0
            End If

            ch_Teki1_1_BonBon(ti1_1) = 0
            ch_Teki1_1_BonBon_Cnt(ti1_1) = 0

            ch_Teki1_1_Active(ti1_1) = 1
        End If
    End Sub
End Class
