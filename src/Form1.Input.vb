' Turns keyboard, mouse and menu input on the main form into shared fields that the rest of Form1
' reads: the ch_Jiki1_1 position and velocity, the shot slot _Py_Ft and _No values, 0/1 toggles,
' the picture layout and the stage choice. A key press sets a velocity or a shot pattern, and the
' matching release zeroes that velocity or clears those _Py_Ft flags, so press and release
' handlers must stay in step. igs1_1, advanced by double-clicking the picture, selects the layout;
' layouts 6 to 10 are landscape, and the arrow and mouse handlers exchange axes for them. Mouse
' input acts only while m_Mouse_On is 1, and several actions are limited to m_GameTime windows:
' 101 to 200 for choosing m_Jiki_No, 291 to 3900 for mouse steering and click shot cycling.
Option Strict Off
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Arrow keys set a step of 8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level on one axis, so
    ''' with both at 0 the step is 8, and with 2 and 1 it is 11. Shot keys write whole patterns:
    ''' each zeroes the _Py_Ft and _No of every slot it does not use, so switching keys never leaves
    ''' an earlier pattern's slots on.
    ''' </summary>
    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode

            Case Keys.Up
                ' In layouts 6 to 10 Up and Down drive Dx (Up negative, Down positive) and Left
                ' and Right drive Dy (Left positive, Right negative). KeyUp repeats this test, so
                ' both handlers must use the same range.
                If igs1_1 >= 6 And igs1_1 <= 10 Then
                    ch_Jiki1_1_Dx = -(8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                    ' Sx1_2 and Sy1_2 grow whenever Dx is set negative (here and under Left),
                    ' Sx1_1 and Sy1_1 whenever it is set positive. Each KeyDown, key-repeat events
                    ' included, adds 2 and 4 while the value is 0 to 20, so from 0 Sx stops at 22
                    ' after 11 presses and Sy at 24 after 6. A value below 0 is never raised.
                    If ch_Jiki1_1_Sx1_2 >= 0 And ch_Jiki1_1_Sx1_2 <= 20 Then ch_Jiki1_1_Sx1_2 += 2
                    If ch_Jiki1_1_Sy1_2 >= 0 And ch_Jiki1_1_Sy1_2 <= 20 Then ch_Jiki1_1_Sy1_2 += 4
                Else
                    ch_Jiki1_1_Dy = -(8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                End If
                ' Inside game time 101 to 200 arrow keys also choose m_Jiki_No: Up and Down give
                ' 3, Left 1, Right 2, the same values the picture click cycles through.
                If m_GameTime >= 101 And m_GameTime <= 200 Then m_Jiki_No = 3

            Case Keys.Down
                If igs1_1 >= 6 And igs1_1 <= 10 Then
                    ch_Jiki1_1_Dx = (8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                    If ch_Jiki1_1_Sx1_1 >= 0 And ch_Jiki1_1_Sx1_1 <= 20 Then ch_Jiki1_1_Sx1_1 += 2
                    If ch_Jiki1_1_Sy1_1 >= 0 And ch_Jiki1_1_Sy1_1 <= 20 Then ch_Jiki1_1_Sy1_1 += 4
                Else
                    ch_Jiki1_1_Dy = (8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                End If
                If m_GameTime >= 101 And m_GameTime <= 200 Then m_Jiki_No = 3

            Case Keys.Left
                If igs1_1 >= 6 And igs1_1 <= 10 Then
                    ch_Jiki1_1_Dy = (8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                Else
                    ch_Jiki1_1_Dx = -(8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                    If ch_Jiki1_1_Sx1_2 >= 0 And ch_Jiki1_1_Sx1_2 <= 20 Then ch_Jiki1_1_Sx1_2 += 2
                    If ch_Jiki1_1_Sy1_2 >= 0 And ch_Jiki1_1_Sy1_2 <= 20 Then ch_Jiki1_1_Sy1_2 += 4
                End If
                If m_GameTime >= 101 And m_GameTime <= 200 Then m_Jiki_No = 1

            Case Keys.Right
                If igs1_1 >= 6 And igs1_1 <= 10 Then
                    ch_Jiki1_1_Dy = -(8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                Else
                    ch_Jiki1_1_Dx = (8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                    If ch_Jiki1_1_Sx1_1 >= 0 And ch_Jiki1_1_Sx1_1 <= 20 Then ch_Jiki1_1_Sx1_1 += 2
                    If ch_Jiki1_1_Sy1_1 >= 0 And ch_Jiki1_1_Sy1_1 <= 20 Then ch_Jiki1_1_Sy1_1 += 4
                End If
                If m_GameTime >= 101 And m_GameTime <= 200 Then m_Jiki_No = 2

            Case Keys.Space
                ' Space, C and V all use slots 1 to 3 and differ only in the _No they write (1, 2
                ' or 3); slots 4 to 7 are zeroed so a B, N or M pattern stops.
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 1
                ch_Jiki1_1_Shot1_2_Py_Ft = 1
                ch_Jiki1_1_Shot1_2_No = 1
                ch_Jiki1_1_Shot1_3_Py_Ft = 1
                ch_Jiki1_1_Shot1_3_No = 1
                ch_Jiki1_1_Shot1_4_Py_Ft = 0
                ch_Jiki1_1_Shot1_4_No = 0
                ch_Jiki1_1_Shot1_5_Py_Ft = 0
                ch_Jiki1_1_Shot1_5_No = 0
                ch_Jiki1_1_Shot1_6_Py_Ft = 0
                ch_Jiki1_1_Shot1_6_No = 0
                ch_Jiki1_1_Shot1_7_Py_Ft = 0
                ch_Jiki1_1_Shot1_7_No = 0

            Case Keys.C
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 2
                ch_Jiki1_1_Shot1_2_Py_Ft = 1
                ch_Jiki1_1_Shot1_2_No = 2
                ch_Jiki1_1_Shot1_3_Py_Ft = 1
                ch_Jiki1_1_Shot1_3_No = 2
                ch_Jiki1_1_Shot1_4_Py_Ft = 0
                ch_Jiki1_1_Shot1_4_No = 0
                ch_Jiki1_1_Shot1_5_Py_Ft = 0
                ch_Jiki1_1_Shot1_5_No = 0
                ch_Jiki1_1_Shot1_6_Py_Ft = 0
                ch_Jiki1_1_Shot1_6_No = 0
                ch_Jiki1_1_Shot1_7_Py_Ft = 0
                ch_Jiki1_1_Shot1_7_No = 0

            Case Keys.V
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 3
                ch_Jiki1_1_Shot1_2_Py_Ft = 1
                ch_Jiki1_1_Shot1_2_No = 3
                ch_Jiki1_1_Shot1_3_Py_Ft = 1
                ch_Jiki1_1_Shot1_3_No = 3
                ch_Jiki1_1_Shot1_4_Py_Ft = 0
                ch_Jiki1_1_Shot1_4_No = 0
                ch_Jiki1_1_Shot1_5_Py_Ft = 0
                ch_Jiki1_1_Shot1_5_No = 0
                ch_Jiki1_1_Shot1_6_Py_Ft = 0
                ch_Jiki1_1_Shot1_6_No = 0
                ch_Jiki1_1_Shot1_7_Py_Ft = 0
                ch_Jiki1_1_Shot1_7_No = 0

            Case Keys.B
                ' B turns on slots 1 and 4, both with _No 4; N adds slots 5 and 6 with _No 5. Both
                ' zero slots 2, 3 and 7.
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 4
                ch_Jiki1_1_Shot1_4_Py_Ft = 1
                ch_Jiki1_1_Shot1_4_No = 4
                ch_Jiki1_1_Shot1_2_Py_Ft = 0
                ch_Jiki1_1_Shot1_2_No = 0
                ch_Jiki1_1_Shot1_3_Py_Ft = 0
                ch_Jiki1_1_Shot1_3_No = 0
                ch_Jiki1_1_Shot1_5_Py_Ft = 0
                ch_Jiki1_1_Shot1_5_No = 0
                ch_Jiki1_1_Shot1_6_Py_Ft = 0
                ch_Jiki1_1_Shot1_6_No = 0
                ch_Jiki1_1_Shot1_7_Py_Ft = 0
                ch_Jiki1_1_Shot1_7_No = 0

            Case Keys.N
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 4
                ch_Jiki1_1_Shot1_4_Py_Ft = 1
                ch_Jiki1_1_Shot1_4_No = 4
                ch_Jiki1_1_Shot1_5_Py_Ft = 1
                ch_Jiki1_1_Shot1_5_No = 5
                ch_Jiki1_1_Shot1_6_Py_Ft = 1
                ch_Jiki1_1_Shot1_6_No = 5
                ch_Jiki1_1_Shot1_2_Py_Ft = 0
                ch_Jiki1_1_Shot1_2_No = 0
                ch_Jiki1_1_Shot1_3_Py_Ft = 0
                ch_Jiki1_1_Shot1_3_No = 0
                ch_Jiki1_1_Shot1_7_Py_Ft = 0
                ch_Jiki1_1_Shot1_7_No = 0

            Case Keys.M
                ' M is the only key that uses slot 7 (_No 6), and it zeroes slots 1 to 6.
                ch_Jiki1_1_Shot1_7_Py_Ft = 1
                ch_Jiki1_1_Shot1_7_No = 6
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
                ch_Jiki1_1_Shot1_1_No = 0
                ch_Jiki1_1_Shot1_2_Py_Ft = 0
                ch_Jiki1_1_Shot1_2_No = 0
                ch_Jiki1_1_Shot1_3_Py_Ft = 0
                ch_Jiki1_1_Shot1_3_No = 0
                ch_Jiki1_1_Shot1_4_Py_Ft = 0
                ch_Jiki1_1_Shot1_4_No = 0
                ch_Jiki1_1_Shot1_5_Py_Ft = 0
                ch_Jiki1_1_Shot1_5_No = 0
                ch_Jiki1_1_Shot1_6_Py_Ft = 0
                ch_Jiki1_1_Shot1_6_No = 0

            Case Keys.Q
                D2_1D = 1

            Case Keys.W
                D2_1D = 0

            Case Keys.S
                ' S and A stop and restart Timer1. Form key events do not depend on the timer, so
                ' toggles and shot patterns can still be written while it is stopped.
                If Timer1.Enabled = True Then
                    Timer1.Enabled = False
                End If


            Case Keys.A
                If Timer1.Enabled = False Then
                    Timer1.Enabled = True
                End If


            Case Keys.E
                ' E/R, T/Y, U/I, O/P, F1/F2 and F3/F4 are off/on pairs: the first key writes 0 and
                ' the second 1, so pressing either key again changes nothing.
                m_Lock_On = 0

            Case Keys.R
                m_Lock_On = 1

            Case Keys.T
                m_Laser_On = 0

            Case Keys.Y
                m_Laser_On = 1

            Case Keys.U
                m_Muteki_Mode = 0

            Case Keys.I
                m_Muteki_Mode = 1

            Case Keys.O
                m_SpeedUp_On = 0

            Case Keys.P
                m_SpeedUp_On = 1

            Case Keys.F1
                m_Gage_On = 0

            Case Keys.F2
                m_Gage_On = 1

            Case Keys.F3
                m_Di_Blend_On = 0

            Case Keys.F4
                m_Di_Blend_On = 1

            Case Keys.Escape
                Close()

        End Select

    End Sub
    ''' <summary>
    ''' A release undoes only what the matching press set: the velocity on the axis chosen by the
    ''' layout test, and the _Py_Ft flags of that key's slots. The _No values stay as written, so
    ''' the last pattern stays selected. igs1_1 is read at release, so the axis zeroed is the one
    ''' for the layout current at that moment.
    ''' </summary>
    Private Sub Form1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        Select Case e.KeyCode
            Case Keys.Up
                If igs1_1 >= 6 And igs1_1 <= 10 Then
                    ch_Jiki1_1_Dx = 0
                Else
                    ch_Jiki1_1_Dy = 0
                End If


            Case Keys.Down
                If igs1_1 >= 6 And igs1_1 <= 10 Then
                    ch_Jiki1_1_Dx = 0
                Else
                    ch_Jiki1_1_Dy = 0
                End If

            Case Keys.Left
                If igs1_1 >= 6 And igs1_1 <= 10 Then
                    ch_Jiki1_1_Dy = 0
                Else
                    ch_Jiki1_1_Dx = 0
                End If


            Case Keys.Right
                If igs1_1 >= 6 And igs1_1 <= 10 Then
                    ch_Jiki1_1_Dy = 0
                Else
                    ch_Jiki1_1_Dx = 0
                End If


            Case Keys.Space
                ' Space, C and V share slots 1 to 3, so releasing any one of them clears the flags
                ' even if another of the three is still held.
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
                ch_Jiki1_1_Shot1_2_Py_Ft = 0
                ch_Jiki1_1_Shot1_3_Py_Ft = 0

            Case Keys.C
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
                ch_Jiki1_1_Shot1_2_Py_Ft = 0
                ch_Jiki1_1_Shot1_3_Py_Ft = 0


            Case Keys.V
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
                ch_Jiki1_1_Shot1_2_Py_Ft = 0
                ch_Jiki1_1_Shot1_3_Py_Ft = 0

            Case Keys.B
                ' B clears slots 1 and 4 and N clears 1, 4, 5 and 6; releasing B while N is held
                ' leaves only slots 5 and 6 on.
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
                ch_Jiki1_1_Shot1_4_Py_Ft = 0

            Case Keys.N
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
                ch_Jiki1_1_Shot1_4_Py_Ft = 0
                ch_Jiki1_1_Shot1_5_Py_Ft = 0
                ch_Jiki1_1_Shot1_6_Py_Ft = 0

            Case Keys.M
                ' M clears only slot 7, the single slot its press turned on.
                ch_Jiki1_1_Shot1_7_Py_Ft = 0


        End Select

    End Sub
    ''' <summary>
    ''' Each double-click advances igs1_1 first and then applies the layout for the new value. From
    ''' -1 the order is 0, 1, then 2 to 4 (portrait 480x640, 576x768, 800x1067), 5 (back to B360 by
    ''' B480), and 6 to 10 (landscape 480x360 up to 1034x776).
    ''' </summary>
    Private Sub PicOnScreen1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicOnScreen1.DoubleClick

        igs1_1 += 1

        If igs1_1 = 0 Then 'Overview
            ' Only layout 0 resizes the form and only layout 1 moves it to the screen corner; the
            ' other layouts move and size the picture inside the form as it stands.
            Size = New Size(376, 519)
            PicOnScreen1.Left = 0
            PicOnScreen1.Top = 0
            PicOnScreen1.Size = New Size(B360, B480)
        End If

        If igs1_1 = 1 Then 'Form1
            Left = 0
            Top = 0
            PicOnScreen1.Left = 503
            PicOnScreen1.Top = 144
            PicOnScreen1.Size = New Size(B360, B480)
        End If


        If igs1_1 = 2 Then 'Big1
            PicOnScreen1.Left = 443
            PicOnScreen1.Top = 64
            PicOnScreen1.Size = New Size(480, 640)
        End If


        If igs1_1 = 3 Then 'Big2
            PicOnScreen1.Left = 395
            PicOnScreen1.Top = 0
            PicOnScreen1.Size = New Size(576, 768)
        End If


        If igs1_1 = 4 Then 'Big3
            PicOnScreen1.Left = 283
            PicOnScreen1.Top = 0
            PicOnScreen1.Size = New Size(800, 1067)
        End If

        If igs1_1 = 5 Then 'Form1
            PicOnScreen1.Left = 503
            PicOnScreen1.Top = 144
            PicOnScreen1.Size = New Size(B360, B480)
        End If

        If igs1_1 = 6 Then 'Big1
            ' Layouts 6 to 10 have width greater than height, and this is the range KeyDown, KeyUp
            ' and MouseMove treat as having exchanged axes.
            PicOnScreen1.Left = 440
            PicOnScreen1.Top = 204
            PicOnScreen1.Size = New Size(480, 360)
        End If

        If igs1_1 = 7 Then 'Big1
            PicOnScreen1.Left = 365
            PicOnScreen1.Top = 144
            PicOnScreen1.Size = New Size(640, 480)
        End If

        If igs1_1 = 8 Then 'Big2
            PicOnScreen1.Left = 283
            PicOnScreen1.Top = 84
            PicOnScreen1.Size = New Size(800, 600)
        End If

        If igs1_1 = 9 Then 'Big1
            PicOnScreen1.Left = 203
            PicOnScreen1.Top = 24
            PicOnScreen1.Size = New Size(960, 720)
        End If

        If igs1_1 = 10 Then 'Big3
            PicOnScreen1.Left = 166
            PicOnScreen1.Top = 0
            PicOnScreen1.Size = New Size(1034, 776)
        End If

        ' At 11 no layout is applied: igs1_1 becomes -1 and the picture keeps layout 10 until the
        ' next double-click brings 0. Value -1 falls into MouseMove's first mapping group and into
        ' the unswapped arrow branch.
        If igs1_1 >= 11 Then
            igs1_1 = -1
        End If


    End Sub

    ''' <summary>
    ''' iwfs1_1 steps 1 to 3 set None, Sizable, None; step 4 changes nothing and resets to 0. From
    ''' 0, six clicks give None, Sizable, None, None, None, Sizable.
    ''' </summary>
    Private Sub Form1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        iwfs1_1 += 1

        If iwfs1_1 = 1 Then
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        End If

        If iwfs1_1 = 2 Then
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        End If

        If iwfs1_1 = 3 Then
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        End If

        If iwfs1_1 >= 4 Then
            iwfs1_1 = 0
        End If


    End Sub
    ''' <summary>
    ''' The cursor sets ch_Jiki1_1_Px and Py directly, each layout with its own fixed offsets, and
    ''' only while m_Mouse_On is 1 and m_GameTime is 291 to 3900. Layout 11 never occurs here
    ''' because the double-click handler resets it to -1.
    ''' </summary>
    Private Sub PicOnScreen1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicOnScreen1.MouseMove
        If m_Mouse_On = 1 Then
            If m_GameTime >= 291 And m_GameTime <= 3900 Then
                If igs1_1 = -1 Or igs1_1 = 0 Or igs1_1 = 1 Or igs1_1 = 5 Then
                    ' Layouts -1, 0, 1 and 5 share this mapping because all use the 360 by 480
                    ' picture. The cursor lands 25 right of and 20 below Px, Py, shifted by half
                    ' the gap between B360 or B480 and the picture size.
                    ch_Jiki1_1_Px = CInt(e.X - 25 + (B360 - PicOnScreen1.Width) / 2)
                    ch_Jiki1_1_Py = CInt(e.Y - 20 + (B480 - PicOnScreen1.Height) / 2)
                End If

                If igs1_1 = 2 Then 'Big1
                    ' At 480 by 640 both half-gap terms are 0, so this reduces to Px = e.X - 85
                    ' and Py = e.Y - 160.
                    ch_Jiki1_1_Px = CInt(e.X - 25 - 90 + 40 + (480 - PicOnScreen1.Width) / 2 - 10)
                    ch_Jiki1_1_Py = CInt(e.Y - 20 - 120 - 20 + (640 - PicOnScreen1.Height) / 2)
                End If

                If igs1_1 = 3 Then 'Big2
                    ' At 576 by 768 this reduces to Px = e.X - 130 and Py = e.Y - 280.
                    ch_Jiki1_1_Px = CInt(e.X - 25 - 50 - 40 + (576 - PicOnScreen1.Width) / 2 - 15)
                    ch_Jiki1_1_Py = CInt(e.Y - 20 - 140 - 120 + (768 - PicOnScreen1.Height) / 2)
                End If

                If igs1_1 = 4 Then 'Big3
                    ' Px reduces to e.X - 239. The Py half-gap term is (768 - 1067) / 2 = -149.5,
                    ' so Py = e.Y - 409.5 before rounding; CInt rounds halves to even, so e.Y =
                    ' 500 gives 90.
                    ch_Jiki1_1_Px = CInt(e.X - 25 - 50 - 40 - 84 + (800 - PicOnScreen1.Width) / 2 - 40)
                    ch_Jiki1_1_Py = CInt(e.Y - 20 - 140 - 120 + 20 + (768 - PicOnScreen1.Height) / 2)
                End If

                If igs1_1 = 6 Then 'Big360
                    ' In the landscape layouts the cursor's Y drives Px and its X drives Py in
                    ' reverse. With height 360 this is Px = e.Y - 25 and Py = 448 - e.X, so e.X =
                    ' 0 gives Py 448 and e.X = 448 gives 0. Every term is an Integer, so no CInt
                    ' is needed.
                    ch_Jiki1_1_Px = e.Y - 25 'Py and Px exchenge
                    ch_Jiki1_1_Py = -e.X - 20 + PicOnScreen1.Height + 108
                End If

                If igs1_1 = 7 Then 'Big640
                    ' With height 480 this reduces to Px = e.Y - 85 and Py = 468 - e.X. Layouts 8,
                    ' 9 and 10 give Px = e.Y - 145, - 205, - 230 and Py = 488, 508, 514 - e.X,
                    ' each computed from the picture's current Height.
                    ch_Jiki1_1_Px = e.Y - 25 - 60
                    ch_Jiki1_1_Py = -e.X - 20 + PicOnScreen1.Height + 108 - 100
                End If

                If igs1_1 = 8 Then 'Big3
                    ch_Jiki1_1_Px = e.Y - 25 - 60 - 60
                    ch_Jiki1_1_Py = -e.X - 20 + PicOnScreen1.Height + 108 - 100 - 100
                End If

                If igs1_1 = 9 Then 'Big4
                    ch_Jiki1_1_Px = e.Y - 25 - 60 - 60 - 60
                    ch_Jiki1_1_Py = -e.X - 20 + PicOnScreen1.Height + 108 - 100 - 100 - 100
                End If

                If igs1_1 = 10 Then 'Big5
                    ch_Jiki1_1_Px = e.Y - 25 - 60 - 60 - 60 - 25
                    ch_Jiki1_1_Py = -e.X - 20 + PicOnScreen1.Height + 108 - 100 - 100 - 100 - 50
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' With m_Mouse_On at 1, a click inside game time 291 to 3900 advances Click_Shot_No and then
    ''' writes its pattern, the same patterns as Space through M. Outside that window the counter
    ''' stays put but its current pattern is written again. Flags set here stay set; KeyUp clears
    ''' them when a shot key is released.
    ''' </summary>
    Private Sub PicOnScreen1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicOnScreen1.Click
        If m_Mouse_On = 1 Then
            If m_GameTime >= 291 And m_GameTime <= 3900 Then
                Click_Shot_No += 1
            End If

            ' 0 is seen only after the reset below with no in-window click since, and it writes
            ' the same pattern as 1.
            If Click_Shot_No = 0 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 1
                ch_Jiki1_1_Shot1_2_Py_Ft = 1
                ch_Jiki1_1_Shot1_2_No = 1
                ch_Jiki1_1_Shot1_3_Py_Ft = 1
                ch_Jiki1_1_Shot1_3_No = 1
                ch_Jiki1_1_Shot1_4_Py_Ft = 0
                ch_Jiki1_1_Shot1_4_No = 0
                ch_Jiki1_1_Shot1_5_Py_Ft = 0
                ch_Jiki1_1_Shot1_5_No = 0
                ch_Jiki1_1_Shot1_6_Py_Ft = 0
                ch_Jiki1_1_Shot1_6_No = 0
                ch_Jiki1_1_Shot1_7_Py_Ft = 0
                ch_Jiki1_1_Shot1_7_No = 0

            End If

            If Click_Shot_No = 1 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 1
                ch_Jiki1_1_Shot1_2_Py_Ft = 1
                ch_Jiki1_1_Shot1_2_No = 1
                ch_Jiki1_1_Shot1_3_Py_Ft = 1
                ch_Jiki1_1_Shot1_3_No = 1
                ch_Jiki1_1_Shot1_4_Py_Ft = 0
                ch_Jiki1_1_Shot1_4_No = 0
                ch_Jiki1_1_Shot1_5_Py_Ft = 0
                ch_Jiki1_1_Shot1_5_No = 0
                ch_Jiki1_1_Shot1_6_Py_Ft = 0
                ch_Jiki1_1_Shot1_6_No = 0
                ch_Jiki1_1_Shot1_7_Py_Ft = 0
                ch_Jiki1_1_Shot1_7_No = 0

            End If

            If Click_Shot_No = 2 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 2
                ch_Jiki1_1_Shot1_2_Py_Ft = 1
                ch_Jiki1_1_Shot1_2_No = 2
                ch_Jiki1_1_Shot1_3_Py_Ft = 1
                ch_Jiki1_1_Shot1_3_No = 2
                ch_Jiki1_1_Shot1_4_Py_Ft = 0
                ch_Jiki1_1_Shot1_4_No = 0
                ch_Jiki1_1_Shot1_5_Py_Ft = 0
                ch_Jiki1_1_Shot1_5_No = 0
                ch_Jiki1_1_Shot1_6_Py_Ft = 0
                ch_Jiki1_1_Shot1_6_No = 0
                ch_Jiki1_1_Shot1_7_Py_Ft = 0
                ch_Jiki1_1_Shot1_7_No = 0

            End If

            If Click_Shot_No = 3 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 3
                ch_Jiki1_1_Shot1_2_Py_Ft = 1
                ch_Jiki1_1_Shot1_2_No = 3
                ch_Jiki1_1_Shot1_3_Py_Ft = 1
                ch_Jiki1_1_Shot1_3_No = 3
                ch_Jiki1_1_Shot1_4_Py_Ft = 0
                ch_Jiki1_1_Shot1_4_No = 0
                ch_Jiki1_1_Shot1_5_Py_Ft = 0
                ch_Jiki1_1_Shot1_5_No = 0
                ch_Jiki1_1_Shot1_6_Py_Ft = 0
                ch_Jiki1_1_Shot1_6_No = 0
                ch_Jiki1_1_Shot1_7_Py_Ft = 0
                ch_Jiki1_1_Shot1_7_No = 0

            End If

            If Click_Shot_No = 4 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 4
                ch_Jiki1_1_Shot1_4_Py_Ft = 1
                ch_Jiki1_1_Shot1_4_No = 4
                ch_Jiki1_1_Shot1_2_Py_Ft = 0
                ch_Jiki1_1_Shot1_2_No = 0
                ch_Jiki1_1_Shot1_3_Py_Ft = 0
                ch_Jiki1_1_Shot1_3_No = 0
                ch_Jiki1_1_Shot1_5_Py_Ft = 0
                ch_Jiki1_1_Shot1_5_No = 0
                ch_Jiki1_1_Shot1_6_Py_Ft = 0
                ch_Jiki1_1_Shot1_6_No = 0
                ch_Jiki1_1_Shot1_7_Py_Ft = 0
                ch_Jiki1_1_Shot1_7_No = 0

            End If

            If Click_Shot_No = 5 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 4
                ch_Jiki1_1_Shot1_4_Py_Ft = 1
                ch_Jiki1_1_Shot1_4_No = 4
                ch_Jiki1_1_Shot1_5_Py_Ft = 1
                ch_Jiki1_1_Shot1_5_No = 5
                ch_Jiki1_1_Shot1_6_Py_Ft = 1
                ch_Jiki1_1_Shot1_6_No = 5
                ch_Jiki1_1_Shot1_2_Py_Ft = 0
                ch_Jiki1_1_Shot1_2_No = 0
                ch_Jiki1_1_Shot1_3_Py_Ft = 0
                ch_Jiki1_1_Shot1_3_No = 0
                ch_Jiki1_1_Shot1_7_Py_Ft = 0
                ch_Jiki1_1_Shot1_7_No = 0

            End If

            If Click_Shot_No = 6 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
                ch_Jiki1_1_Shot1_1_No = 0
                ch_Jiki1_1_Shot1_4_Py_Ft = 0
                ch_Jiki1_1_Shot1_4_No = 0
                ch_Jiki1_1_Shot1_5_Py_Ft = 0
                ch_Jiki1_1_Shot1_5_No = 0
                ch_Jiki1_1_Shot1_6_Py_Ft = 0
                ch_Jiki1_1_Shot1_6_No = 0

                ch_Jiki1_1_Shot1_2_Py_Ft = 0
                ch_Jiki1_1_Shot1_2_No = 0
                ch_Jiki1_1_Shot1_3_Py_Ft = 0
                ch_Jiki1_1_Shot1_3_No = 0

                ch_Jiki1_1_Shot1_7_Py_Ft = 1
                ch_Jiki1_1_Shot1_7_No = 6
            End If

            ' From 0, clicks 1 to 6 select _No 1, 2, 3, the slot 4 pattern, the slot 4 to 6
            ' pattern and slot 7. Click 7 rewrites slots 1 to 3 with _No 1, clears slot 7 and
            ' resets to 0, so click 8 gives _No 1 again. Slots 4 to 6 need no clearing because
            ' reaching 7 passes through step 6, which zeroed them.
            If Click_Shot_No >= 7 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 1
                ch_Jiki1_1_Shot1_2_Py_Ft = 1
                ch_Jiki1_1_Shot1_2_No = 1
                ch_Jiki1_1_Shot1_3_Py_Ft = 1
                ch_Jiki1_1_Shot1_3_No = 1

                ch_Jiki1_1_Shot1_7_Py_Ft = 0
                ch_Jiki1_1_Shot1_7_No = 0
                Click_Shot_No = 0
            End If

            ' In game time 101 to 200, each click advances Click_Jiki_No, which picks m_Jiki_No: 0,
            ' 1 and 4 give 1; 2 and 5 give 2; 3 and 6 give 3. Values of 7 or more pick nothing
            ' and reset to 0.
            If m_GameTime >= 101 And m_GameTime <= 200 Then
                Click_Jiki_No += 1

                If Click_Jiki_No = 0 Then
                    m_Jiki_No = 1

                End If

                If Click_Jiki_No = 1 Then
                    m_Jiki_No = 1

                End If

                If Click_Jiki_No = 2 Then
                    m_Jiki_No = 2

                End If

                If Click_Jiki_No = 3 Then
                    m_Jiki_No = 3

                End If

                If Click_Jiki_No = 4 Then
                    m_Jiki_No = 1

                End If

                If Click_Jiki_No = 5 Then
                    m_Jiki_No = 2

                End If

                If Click_Jiki_No = 6 Then
                    m_Jiki_No = 3

                End If

                If Click_Jiki_No >= 7 Then
                    Click_Jiki_No = 0
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' m_Back_No is one lower than the stage number, so Stage1 gives 0. When this item is checked
    ''' as the handler runs, m_Back_No and a zeroed m_GameTime are in place before InitData1_1 is
    ''' called. The other stage items, StageAll included, are unchecked either way, so if this item
    ''' is unchecked nothing is reset and no stage stays checked.
    ''' </summary>
    Private Sub Stage1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Stage1ToolStripMenuItem.Click

        If Stage1ToolStripMenuItem.Checked = True Then
            m_Back_No = 0
            m_GameTime = 0
            InitData1_1()
        End If

        Stage2ToolStripMenuItem.Checked = False
        Stage3ToolStripMenuItem.Checked = False
        Stage4ToolStripMenuItem.Checked = False
        Stage5ToolStripMenuItem.Checked = False
        StageAllToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Same steps as Stage1 with m_Back_No 1.
    ''' </summary>
    Private Sub Stage2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Stage2ToolStripMenuItem.Click

        If Stage2ToolStripMenuItem.Checked = True Then
            m_Back_No = 1
            m_GameTime = 0
            InitData1_1()
        End If

        Stage1ToolStripMenuItem.Checked = False
        Stage3ToolStripMenuItem.Checked = False
        Stage4ToolStripMenuItem.Checked = False
        Stage5ToolStripMenuItem.Checked = False
        StageAllToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Same steps as Stage1 with m_Back_No 2.
    ''' </summary>
    Private Sub Stage3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Stage3ToolStripMenuItem.Click

        If Stage3ToolStripMenuItem.Checked = True Then
            m_Back_No = 2
            m_GameTime = 0
            InitData1_1()
        End If

        Stage1ToolStripMenuItem.Checked = False
        Stage2ToolStripMenuItem.Checked = False
        Stage4ToolStripMenuItem.Checked = False
        Stage5ToolStripMenuItem.Checked = False
        StageAllToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Same steps as Stage1 with m_Back_No 3.
    ''' </summary>
    Private Sub Stage4ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Stage4ToolStripMenuItem.Click

        If Stage4ToolStripMenuItem.Checked = True Then
            m_Back_No = 3
            m_GameTime = 0
            InitData1_1()
        End If

        Stage1ToolStripMenuItem.Checked = False
        Stage2ToolStripMenuItem.Checked = False
        Stage3ToolStripMenuItem.Checked = False
        Stage5ToolStripMenuItem.Checked = False
        StageAllToolStripMenuItem.Checked = False

    End Sub

End Class
