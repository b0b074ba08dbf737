Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Selects stage 5, stored as m_Back_No 4. Only a checked item resets the game. The other stage
    ''' items are cleared either way, because the group is kept exclusive by hand.
    ''' </summary>
    Private Sub Stage5ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Stage5ToolStripMenuItem.Click
        If Stage5ToolStripMenuItem.Checked = True Then
            ' Stage and time are both set before InitData1_1 runs, so it sees the new stage with
            ' the clock at 0. A time of 0 also matches no branch in the BGM handler, so toggling
            ' BGM starts nothing until the time reaches 1.
            m_Back_No = 4
            m_GameTime = 0

            ' InitData1_1 runs only inside this branch. When Checked is False here, m_Back_No,
            ' m_GameTime and the running game keep their old values, but the lines below still
            ' clear every other stage item, so the menu can show no stage checked while play goes
            ' on.
            InitData1_1()

        End If
        ' Stage5ToolStripMenuItem is the one stage item left off this list, so it keeps whatever
        ' state the click gave it. Each stage handler clears the whole group except its own item.
        Stage1ToolStripMenuItem.Checked = False
        Stage2ToolStripMenuItem.Checked = False
        Stage3ToolStripMenuItem.Checked = False
        Stage4ToolStripMenuItem.Checked = False
        ' StageAll is cleared as well, so choosing a single stage also drops the all-stages check
        ' mark, even though both paths reset through the same InitData1_1.
        StageAllToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Starts the all-stages run at m_Back_No 0 with the time reset. It uses the same InitData1_1
    ''' call as a single stage.
    ''' </summary>
    Private Sub StageAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StageAllToolStripMenuItem.Click
        If StageAllToolStripMenuItem.Checked = True Then

            ' All-stages play uses m_Back_No 0, while stage 5 stores 4. The beam steering in
            ' MoveJiki1_1_Ray1_1 only sets a segment's step for values 1 to 8, so while m_Back_No
            ' holds 0 that code leaves each segment's dx and dy at their last values.
            m_Back_No = 0
            m_GameTime = 0

            InitData1_1()

        End If
        ' A new stage item has to be added to this clearing list in every stage handler, or two
        ' items can show a check at once.
        Stage1ToolStripMenuItem.Checked = False
        Stage2ToolStripMenuItem.Checked = False
        Stage3ToolStripMenuItem.Checked = False
        Stage4ToolStripMenuItem.Checked = False
        Stage5ToolStripMenuItem.Checked = False
    End Sub


    ''' <summary>
    ''' Close goes through the form's normal closing events, so a FormClosing handler can still
    ''' cancel it. This handler stops neither Timer1 nor the background music first.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Selects a 360×480 play area. Every size handler does the same three things: it stores a size
    ''' code in igs1_1, moves the form to the screen's top-left, and places PicOnScreen1 inside it.
    ''' The codes run 1 to 4 and 6 to 10; no handler here sets 5.
    ''' </summary>
    Private Sub Screen360480ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Screen360480ToolStripMenuItem.Click
        If Screen360480ToolStripMenuItem.Checked = True Then
            ' igs1_1 is written but never read in these handlers. Each size item stores its own
            ' code, from 1 for 360×480 up to 10 for 1034×776.
            igs1_1 = 1

            ' Pinning the form at (0, 0) means PicOnScreen1's position relative to the form is
            ' also a fixed screen position, so the offsets below land in the same place every
            ' time.
            Me.Left = 0
            Me.Top = 0

            ' The offsets centre the box near x = 683, y = 384: 503 + 360 / 2 = 683 and 144 + 480
            ' / 2 = 384. The other sizes follow the same rule, e.g. 443 + 480 / 2 = 683 and 64 +
            ' 640 / 2 = 384.
            PicOnScreen1.Left = 503
            PicOnScreen1.Top = 144
            ' Every other size handler passes literal numbers, but this one uses B360 and B480, so
            ' the box follows those field values. The 503 and 144 offsets centre it on 683, 384
            ' only while they are 360 and 480.
            PicOnScreen1.Size = New System.Drawing.Size(B360, B480)

        End If
        ' ToolStripMenuItem has no radio grouping, so every other size item is cleared by hand.
        ' This also runs when the click left this item unchecked. In that case igs1_1 and the
        ' layout keep their previous values while no size item shows a check.
        Screen480640ToolStripMenuItem.Checked = False
        Screen576768ToolStripMenuItem.Checked = False
        Screen8001067ToolStripMenuItem.Checked = False
        Screen480360ToolStripMenuItem.Checked = False
        Screen640480ToolStripMenuItem.Checked = False
        Screen800600ToolStripMenuItem.Checked = False
        Screen960720ToolStripMenuItem.Checked = False
        Screen1034776ToolStripMenuItem.Checked = False
    End Sub

    Private Sub Screen480640ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Screen480640ToolStripMenuItem.Click
        If Screen480640ToolStripMenuItem.Checked = True Then
            ' Code 2 is 480×640, which is 360×480 scaled by 4/3 on both sides, so the portrait
            ' shape is kept.
            igs1_1 = 2

            Me.Left = 0
            Me.Top = 0

            PicOnScreen1.Left = 443
            PicOnScreen1.Top = 64
            ' Only PicOnScreen1 is resized here. B360 and B480 are left as they were, and the game
            ' code uses them for its field bounds, such as the 800 px beam limit and the 100 px
            ' spark and debris limit.
            PicOnScreen1.Size = New System.Drawing.Size(480, 640)


        End If
        Screen360480ToolStripMenuItem.Checked = False
        Screen576768ToolStripMenuItem.Checked = False
        Screen8001067ToolStripMenuItem.Checked = False
        Screen480360ToolStripMenuItem.Checked = False
        Screen640480ToolStripMenuItem.Checked = False
        Screen800600ToolStripMenuItem.Checked = False
        Screen960720ToolStripMenuItem.Checked = False
        Screen1034776ToolStripMenuItem.Checked = False
    End Sub


    Private Sub Screen576768ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Screen576768ToolStripMenuItem.Click

        If Screen576768ToolStripMenuItem.Checked = True Then
            ' Code 3 is 576×768, which is 360×480 scaled by 1.6 on both sides.
            igs1_1 = 3

            Me.Left = 0
            Me.Top = 0

            ' 395 + 576 / 2 = 683 and 0 + 768 / 2 = 384, so this box spans the full 768 px height
            ' from the top edge and keeps the same centre as the smaller sizes.
            PicOnScreen1.Left = 395
            PicOnScreen1.Top = 0
            PicOnScreen1.Size = New System.Drawing.Size(576, 768)


        End If
        Screen360480ToolStripMenuItem.Checked = False
        Screen480640ToolStripMenuItem.Checked = False
        Screen8001067ToolStripMenuItem.Checked = False
        Screen480360ToolStripMenuItem.Checked = False
        Screen640480ToolStripMenuItem.Checked = False
        Screen800600ToolStripMenuItem.Checked = False
        Screen960720ToolStripMenuItem.Checked = False
        Screen1034776ToolStripMenuItem.Checked = False
    End Sub

    Private Sub Screen8001067ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Screen8001067ToolStripMenuItem.Click
        If Screen8001067ToolStripMenuItem.Checked = True Then
            ' Code 4 is 800×1067 and keeps the 3:4 shape: 800 × 4 / 3 is about 1066.7, which is
            ' rounded up to 1067.
            igs1_1 = 4

            Me.Left = 0
            Me.Top = 0

            ' 283 + 800 / 2 = 683, the same horizontal centre as the other sizes.
            PicOnScreen1.Left = 283
            ' Top is 0 for this size, so the 1067-pixel height spans 0 to 1067. This is the one
            ' size whose centre, 533, is not near y = 384.
            PicOnScreen1.Top = 0
            PicOnScreen1.Size = New System.Drawing.Size(800, 1067)


        End If
        Screen360480ToolStripMenuItem.Checked = False
        Screen480640ToolStripMenuItem.Checked = False
        Screen576768ToolStripMenuItem.Checked = False
        Screen480360ToolStripMenuItem.Checked = False
        Screen640480ToolStripMenuItem.Checked = False
        Screen800600ToolStripMenuItem.Checked = False
        Screen960720ToolStripMenuItem.Checked = False
        Screen1034776ToolStripMenuItem.Checked = False
    End Sub

    Private Sub Screen480360ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Screen480360ToolStripMenuItem.Click
        If Screen480360ToolStripMenuItem.Checked = True Then
            ' Code 6 starts the landscape sizes: 480×360, 640×480, 800×600, 960×720 and 1034×776.
            ' These are roughly 4:3, where codes 1 to 4 are 3:4.
            igs1_1 = 6

            Me.Left = 0
            Me.Top = 0

            ' Here 440 + 480 / 2 = 680, three pixels left of the other sizes' centre. The 640×480
            ' size lands at 365 + 320 = 685.
            PicOnScreen1.Left = 440
            ' 204 + 360 / 2 = 384, so only the horizontal centre is off, by three pixels.
            PicOnScreen1.Top = 204
            PicOnScreen1.Size = New System.Drawing.Size(480, 360)


        End If
        Screen360480ToolStripMenuItem.Checked = False
        Screen480640ToolStripMenuItem.Checked = False
        Screen576768ToolStripMenuItem.Checked = False
        Screen8001067ToolStripMenuItem.Checked = False
        Screen640480ToolStripMenuItem.Checked = False
        Screen800600ToolStripMenuItem.Checked = False
        Screen960720ToolStripMenuItem.Checked = False
        Screen1034776ToolStripMenuItem.Checked = False
    End Sub

    Private Sub Screen640480ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Screen640480ToolStripMenuItem.Click
        If Screen640480ToolStripMenuItem.Checked = True Then
            ' Code 7 is 640×480, the 360×480 portrait shape turned on its side.
            igs1_1 = 7

            Me.Left = 0
            Me.Top = 0

            PicOnScreen1.Left = 365
            ' 144 + 480 / 2 = 384 vertically, while Left 365 puts the horizontal centre at 685,
            ' two pixels right of 683.
            PicOnScreen1.Top = 144
            PicOnScreen1.Size = New System.Drawing.Size(640, 480)


        End If
        Screen360480ToolStripMenuItem.Checked = False
        Screen480640ToolStripMenuItem.Checked = False
        Screen576768ToolStripMenuItem.Checked = False
        Screen8001067ToolStripMenuItem.Checked = False
        Screen480360ToolStripMenuItem.Checked = False
        Screen800600ToolStripMenuItem.Checked = False
        Screen960720ToolStripMenuItem.Checked = False
        Screen1034776ToolStripMenuItem.Checked = False
    End Sub

    Private Sub Screen800600ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Screen800600ToolStripMenuItem.Click
        If Screen800600ToolStripMenuItem.Checked = True Then
            ' Code 8 is 800×600, which is 4:3.
            igs1_1 = 8

            Me.Left = 0
            Me.Top = 0

            PicOnScreen1.Left = 283
            ' 283 + 400 = 683 and 84 + 300 = 384, so this matches the 360×480 centre exactly.
            PicOnScreen1.Top = 84
            PicOnScreen1.Size = New System.Drawing.Size(800, 600)


        End If
        Screen360480ToolStripMenuItem.Checked = False
        Screen480640ToolStripMenuItem.Checked = False
        Screen576768ToolStripMenuItem.Checked = False
        Screen8001067ToolStripMenuItem.Checked = False
        Screen480360ToolStripMenuItem.Checked = False
        Screen640480ToolStripMenuItem.Checked = False
        Screen960720ToolStripMenuItem.Checked = False
        Screen1034776ToolStripMenuItem.Checked = False
    End Sub

    Private Sub Screen960720ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Screen960720ToolStripMenuItem.Click
        If Screen960720ToolStripMenuItem.Checked = True Then
            ' Code 9 is 960×720, which is 4:3.
            igs1_1 = 9

            Me.Left = 0
            Me.Top = 0

            PicOnScreen1.Left = 203
            ' 203 + 960 / 2 = 683 and 24 + 720 / 2 = 384, the same centre again.
            PicOnScreen1.Top = 24
            PicOnScreen1.Size = New System.Drawing.Size(960, 720)


        End If
        Screen360480ToolStripMenuItem.Checked = False
        Screen480640ToolStripMenuItem.Checked = False
        Screen576768ToolStripMenuItem.Checked = False
        Screen8001067ToolStripMenuItem.Checked = False
        Screen480360ToolStripMenuItem.Checked = False
        Screen640480ToolStripMenuItem.Checked = False
        Screen800600ToolStripMenuItem.Checked = False
        Screen1034776ToolStripMenuItem.Checked = False
    End Sub

    Private Sub Screen1034776ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Screen1034776ToolStripMenuItem.Click
        If Screen1034776ToolStripMenuItem.Checked = True Then
            ' Code 10 is 1034×776, the largest box here; its shape is close to 4:3.
            igs1_1 = 10

            Me.Left = 0
            Me.Top = 0

            PicOnScreen1.Left = 166
            ' 166 + 1034 / 2 = 683, but Top 0 with height 776 puts the vertical centre at 388,
            ' four pixels below 384, and the box reaches down to y = 776.
            PicOnScreen1.Top = 0
            PicOnScreen1.Size = New System.Drawing.Size(1034, 776)


        End If
        Screen360480ToolStripMenuItem.Checked = False
        Screen480640ToolStripMenuItem.Checked = False
        Screen576768ToolStripMenuItem.Checked = False
        Screen8001067ToolStripMenuItem.Checked = False
        Screen480360ToolStripMenuItem.Checked = False
        Screen640480ToolStripMenuItem.Checked = False
        Screen800600ToolStripMenuItem.Checked = False
        Screen960720ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Each option toggle below copies its check mark into an integer flag: 1 when checked, 0 when
    ''' not. The two Ifs cover both states, so every click rewrites the flag.
    ''' </summary>
    Private Sub GageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GageToolStripMenuItem.Click
        If GageToolStripMenuItem.Checked = True Then
            m_Gage_On = 1
        End If
        If GageToolStripMenuItem.Checked = False Then
            m_Gage_On = 0
        End If

    End Sub

    Private Sub BlendToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlendToolStripMenuItem.Click
        If BlendToolStripMenuItem.Checked = True Then
            m_Di_Blend_On = 1
        End If
        If BlendToolStripMenuItem.Checked = False Then
            m_Di_Blend_On = 0
        End If
    End Sub

    Private Sub DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DToolStripMenuItem.Click
        If DToolStripMenuItem.Checked = True Then
            D2_1D = 1
        End If
        If DToolStripMenuItem.Checked = False Then
            D2_1D = 0
        End If
    End Sub

    Private Sub LockMarkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LockMarkToolStripMenuItem.Click
        If LockMarkToolStripMenuItem.Checked = True Then
            m_Lock_On = 1
        End If
        If LockMarkToolStripMenuItem.Checked = False Then
            m_Lock_On = 0
        End If
    End Sub

    Private Sub LockLaserToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LockLaserToolStripMenuItem.Click
        If LockLaserToolStripMenuItem.Checked = True Then
            ' MoveJiki1_1_Ray1_1 returns at once unless m_Laser_On is 1. Clearing the flag
            ' therefore stops St counting and leaves every segment where it is. Checking the item
            ' again resumes those beams from the same St and positions; they are not relaunched.
            m_Laser_On = 1
        End If
        If LockLaserToolStripMenuItem.Checked = False Then
            m_Laser_On = 0
        End If
    End Sub

    Private Sub SpeedUpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeedUpToolStripMenuItem.Click
        If SpeedUpToolStripMenuItem.Checked = True Then
            m_SpeedUp_On = 1
        End If
        If SpeedUpToolStripMenuItem.Checked = False Then
            m_SpeedUp_On = 0
        End If
    End Sub

    Private Sub MutekiModeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MutekiModeToolStripMenuItem.Click
        If MutekiModeToolStripMenuItem.Checked = True Then
            m_Muteki_Mode = 1
        End If
        If MutekiModeToolStripMenuItem.Checked = False Then
            m_Muteki_Mode = 0
        End If
    End Sub

    Private Sub MousePlayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MousePlayToolStripMenuItem.Click
        If MousePlayToolStripMenuItem.Checked = True Then
            m_Mouse_On = 1
        End If
        If MousePlayToolStripMenuItem.Checked = False Then
            m_Mouse_On = 0
        End If
    End Sub

    ''' <summary>
    ''' Checking the item restarts the music for the current stage and time. Unchecking it stops the
    ''' music. The file chosen depends on both m_Back_No and m_GameTime, and the mapping between
    ''' them shifts at time 201.
    ''' </summary>
    Private Sub BGMToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BGMToolStripMenuItem.Click


        ' The track is chosen once, from m_Back_No and m_GameTime as they stand at the click. This
        ' handler does not switch tracks when either value changes later.
        If BGMToolStripMenuItem.Checked = True Then

            ' From time 1 to 200 the file number is m_Back_No + 1, so m_Back_No 0 plays bgm01 and
            ' m_Back_No 4 plays bgm05. At time 0 no branch here or below matches, so nothing is
            ' started. A stage click sets the time to 0, so checking BGM right after one starts no
            ' music.
            If m_Back_No = 0 And (m_GameTime >= 1 And m_GameTime <= 200) Then
                ' The two groups of branches cover times 1 to 200 and 201 upward, which don't
                ' overlap. Within each group every m_Back_No value is distinct, so at most one
                ' Stop and Play pair runs per click.
                My.Computer.Audio.Stop()

                ' The path is relative, so it is resolved against the process's current directory,
                ' which need not be the executable's folder. BackgroundLoop returns at once and
                ' repeats the file until Audio.Stop or another Play.
                My.Computer.Audio.Play("sound/bgm01.wav", AudioPlayMode.BackgroundLoop)
            End If

            ' Every branch calls Audio.Stop before Play. Whenever a branch matches, the click
            ' therefore replaces the current track and starts the chosen file from its beginning,
            ' even if that same file was already playing.
            If m_Back_No = 1 And (m_GameTime >= 1 And m_GameTime <= 200) Then
                My.Computer.Audio.Stop()

                My.Computer.Audio.Play("sound/bgm02.wav", AudioPlayMode.BackgroundLoop)
            End If

            If m_Back_No = 2 And (m_GameTime >= 1 And m_GameTime <= 200) Then
                My.Computer.Audio.Stop()

                My.Computer.Audio.Play("sound/bgm03.wav", AudioPlayMode.BackgroundLoop)
            End If

            If m_Back_No = 3 And (m_GameTime >= 1 And m_GameTime <= 200) Then
                My.Computer.Audio.Stop()

                My.Computer.Audio.Play("sound/bgm04.wav", AudioPlayMode.BackgroundLoop)
            End If

            If m_Back_No = 4 And (m_GameTime >= 1 And m_GameTime <= 200) Then
                My.Computer.Audio.Stop()

                My.Computer.Audio.Play("sound/bgm05.wav", AudioPlayMode.BackgroundLoop)
            End If
            '-------------------------------------------------------------------------------------------
            If m_Back_No = 1 And m_GameTime >= 201 Then
                ' From time 201 on, the file number equals m_Back_No, one lower than in the first
                ' group. For example, m_Back_No 2 plays bgm03 at time 150 but bgm02 at time 250.
                ' m_Back_No 0 has no branch in this group, so checking BGM then starts nothing.
                ' m_Back_No 5 is matched only in this group.
                My.Computer.Audio.Stop()

                ' bgm01 can be reached two ways: m_Back_No 0 during times 1 to 200, and m_Back_No
                ' 1 from time 201 on.
                My.Computer.Audio.Play("sound/bgm01.wav", AudioPlayMode.BackgroundLoop)
            End If

            If m_Back_No = 2 And m_GameTime >= 201 Then
                My.Computer.Audio.Stop()

                My.Computer.Audio.Play("sound/bgm02.wav", AudioPlayMode.BackgroundLoop)
            End If

            If m_Back_No = 3 And m_GameTime >= 201 Then
                My.Computer.Audio.Stop()

                My.Computer.Audio.Play("sound/bgm03.wav", AudioPlayMode.BackgroundLoop)
            End If

            If m_Back_No = 4 And m_GameTime >= 201 Then
                My.Computer.Audio.Stop()

                My.Computer.Audio.Play("sound/bgm04.wav", AudioPlayMode.BackgroundLoop)
            End If

            ' m_Back_No 5 at times 1 to 200 matches neither group, and neither does any value
            ' above 5 or any time of 0. Stop is called only inside a matching branch, so such a
            ' check click leaves any track already playing untouched.
            If m_Back_No = 5 And m_GameTime >= 201 Then
                My.Computer.Audio.Stop()

                My.Computer.Audio.Play("sound/bgm05.wav", AudioPlayMode.BackgroundLoop)
            End If

        End If


        ' Unchecking always stops whatever is playing, whatever the stage or time.
        If BGMToolStripMenuItem.Checked = False Then
            My.Computer.Audio.Stop()
        End If

    End Sub

    Private Sub ItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemToolStripMenuItem.Click
        If ItemToolStripMenuItem.Checked = True Then
            m_Itemu_On = 1
        End If
        If ItemToolStripMenuItem.Checked = False Then
            m_Itemu_On = 0
        End If
    End Sub

    Private Sub EnemyBakuenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnemyBakuenToolStripMenuItem.Click
        If EnemyBakuenToolStripMenuItem.Checked = True Then
            m_Teki_Bakuen_On = 1
        End If
        If EnemyBakuenToolStripMenuItem.Checked = False Then
            m_Teki_Bakuen_On = 0
        End If
    End Sub

    Private Sub BladeCircleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BladeCircleToolStripMenuItem.Click
        If BladeCircleToolStripMenuItem.Checked = True Then
            m_Jiki_BladeCircle = 1
        End If
        If BladeCircleToolStripMenuItem.Checked = False Then
            m_Jiki_BladeCircle = 0
        End If
    End Sub

    ''' <summary>
    ''' Timer1's interval is in milliseconds, so smaller values mean more game-loop ticks per
    ''' second. For example, 20 ms gives at most 50 ticks a second and 70 ms about 14.
    ''' </summary>
    Private Sub Timer5ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5ToolStripMenuItem.Click
        If Timer5ToolStripMenuItem.Checked = True Then
            ' At 5 ms, Timer1 is asked for up to 200 ticks a second. Per-tick motion scales with
            ' that: the 30 px fast beam step in MoveJiki1_1_Ray1_1 then covers up to 6000 px a
            ' second, so the same code plays faster at smaller intervals.
            Timer1.Interval = 5
        End If

        ' The timer items are also kept exclusive by hand. If the click unchecked this item,
        ' Interval keeps its previous value while no timer item shows a check.
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False

    End Sub
    Private Sub Timer10ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer10ToolStripMenuItem.Click
        If Timer10ToolStripMenuItem.Checked = True Then
            ' At 10 ms, Timer1 is asked for up to 100 ticks a second, so the 140-tick launch delay
            ' of beams 40, 41 and 54 takes at least 1.4 s.
            Timer1.Interval = 10
        End If

        ' Timer10 is the one timer item left off its own list; each timer handler clears every
        ' timer item except its own.
        Timer5ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False


    End Sub
    Private Sub Timer15ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer15ToolStripMenuItem.Click
        If Timer15ToolStripMenuItem.Checked = True Then
            ' At 15 ms, there are about 66 ticks a second at most, and the usual 15-tick beam
            ' launch delay lasts at least 0.225 s.
            Timer1.Interval = 15
        End If

        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False

    End Sub
    Private Sub Timer20ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer20ToolStripMenuItem.Click
        If Timer20ToolStripMenuItem.Checked = True Then
            ' At 20 ms, there are up to 50 ticks a second, so the 140-tick beam delay lasts at
            ' least 2.8 s.
            Timer1.Interval = 20
        End If

        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False

    End Sub
    Private Sub Timer25ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer25ToolStripMenuItem.Click
        If Timer25ToolStripMenuItem.Checked = True Then
            ' At 25 ms, there are up to 40 ticks a second, and a debris piece with the largest 79
            ' px step moves up to 3160 px a second.
            Timer1.Interval = 25
        End If

        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False

    End Sub
    Private Sub Timer30ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer30ToolStripMenuItem.Click
        If Timer30ToolStripMenuItem.Checked = True Then
            ' At 30 ms, there are about 33 ticks a second, and the 45-tick delay of beam 55 lasts
            ' at least 1.35 s.
            Timer1.Interval = 30
        End If

        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
    End Sub
    Private Sub Timer35ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer35ToolStripMenuItem.Click
        If Timer35ToolStripMenuItem.Checked = True Then
            ' At 35 ms, there are about 28 ticks a second, and each segment's 21-tick slow
            ' steering phase lasts at least 0.735 s.
            Timer1.Interval = 35
        End If

        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False

    End Sub
    Private Sub Timer40ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer40ToolStripMenuItem.Click
        If Timer40ToolStripMenuItem.Checked = True Then
            ' At 40 ms, there are 25 ticks a second at most, and the 25-tick delay of beams 51 to
            ' 53 lasts at least 1 s.
            Timer1.Interval = 40
        End If

        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False

    End Sub
    Private Sub Timer50ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer50ToolStripMenuItem.Click
        If Timer50ToolStripMenuItem.Checked = True Then
            ' At 50 ms, there are up to 20 ticks a second, so the 140-tick beam delay lasts at
            ' least 7 s.
            Timer1.Interval = 50
        End If

        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False

    End Sub
    Private Sub Timer60ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer60ToolStripMenuItem.Click
        If Timer60ToolStripMenuItem.Checked = True Then
            ' At 60 ms, there are about 16.7 ticks a second, and a spark with the largest 23 px
            ' step moves about 383 px a second.
            Timer1.Interval = 60
        End If

        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False

    End Sub
    Private Sub Timer70ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer70ToolStripMenuItem.Click
        If Timer70ToolStripMenuItem.Checked = True Then
            ' At 70 ms, the slowest choice here, there are about 14 ticks a second. The 21 ticks
            ' over which a beam's segments are born, St 0 to 20, last at least 1.47 s.
            Timer1.Interval = 70
        End If

        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False

    End Sub


    ''' <summary>
    ''' Sets m_Jiki_Suu to 1. As in the other groups, a click that unchecks the item leaves
    ''' m_Jiki_Suu unchanged but still clears the rest.
    ''' </summary>
    Private Sub JikiSuu1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu1ToolStripMenuItem.Click
        If JikiSuu1ToolStripMenuItem.Checked = True Then
            ' MoveJiki1_1_Bakuhatuen1_1_0 spawns new debris only while m_Jiki_Suu is 0 or below. A
            ' positive value set here stops fresh debris, though pieces already active keep flying
            ' until they leave the field.
            m_Jiki_Suu = 1
        End If

        ' A new item has to be added to this list in every JikiSuu handler to keep the group
        ' exclusive.
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JIkiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu20ToolStripMenuItem.Checked = False
        JikiSuu30ToolStripMenuItem.Checked = False
        JikiSuu40ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu5000ToolStripMenuItem.Checked = False
        JikiSuu50000ToolStripMenuItem.Checked = False


    End Sub

    Private Sub JikiSuu2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu2ToolStripMenuItem.Click
        If JikiSuu2ToolStripMenuItem.Checked = True Then
            ' Setting the count does not call InitData1_1 or touch the stage and time. Only this
            ' one value changes, and the game carries on.
            m_Jiki_Suu = 2
        End If


        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JIkiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu20ToolStripMenuItem.Checked = False
        JikiSuu30ToolStripMenuItem.Checked = False
        JikiSuu40ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu5000ToolStripMenuItem.Checked = False
        JikiSuu50000ToolStripMenuItem.Checked = False

    End Sub


    Private Sub JikiSuu3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu3ToolStripMenuItem.Click
        If JikiSuu3ToolStripMenuItem.Checked = True Then
            ' The count is assigned outright, not added to what is left, so choosing 3 mid-game
            ' replaces the current number whether it was higher or lower.
            m_Jiki_Suu = 3
        End If


        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JIkiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu20ToolStripMenuItem.Checked = False
        JikiSuu30ToolStripMenuItem.Checked = False
        JikiSuu40ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu5000ToolStripMenuItem.Checked = False
        JikiSuu50000ToolStripMenuItem.Checked = False
    End Sub

    Private Sub JIkiSuu4ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JIkiSuu4ToolStripMenuItem.Click
        If JIkiSuu4ToolStripMenuItem.Checked = True Then
            m_Jiki_Suu = 4
        End If


        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu20ToolStripMenuItem.Checked = False
        JikiSuu30ToolStripMenuItem.Checked = False
        JikiSuu40ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu5000ToolStripMenuItem.Checked = False
        JikiSuu50000ToolStripMenuItem.Checked = False
    End Sub

    Private Sub JikiSuu5ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu5ToolStripMenuItem.Click
        If JikiSuu5ToolStripMenuItem.Checked = True Then
            ' Each count handler differs only in the value it stores and in which item it leaves
            ' off its clearing list.
            m_Jiki_Suu = 5
        End If


        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JIkiSuu4ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu20ToolStripMenuItem.Checked = False
        JikiSuu30ToolStripMenuItem.Checked = False
        JikiSuu40ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu5000ToolStripMenuItem.Checked = False
        JikiSuu50000ToolStripMenuItem.Checked = False


    End Sub

    Private Sub JikiSuu10ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu10ToolStripMenuItem.Click
        If JikiSuu10ToolStripMenuItem.Checked = True Then
            ' From 5 the choices jump to 10, 20 and 30. Any of these keeps m_Jiki_Suu above the 0
            ' that the debris burst waits for.
            m_Jiki_Suu = 10
        End If


        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JIkiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu20ToolStripMenuItem.Checked = False
        JikiSuu30ToolStripMenuItem.Checked = False
        JikiSuu40ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu5000ToolStripMenuItem.Checked = False
        JikiSuu50000ToolStripMenuItem.Checked = False

    End Sub

    Private Sub JikiSuu20ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu20ToolStripMenuItem.Click
        If JikiSuu20ToolStripMenuItem.Checked = True Then
            m_Jiki_Suu = 20
        End If


        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JIkiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu30ToolStripMenuItem.Checked = False
        JikiSuu40ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu5000ToolStripMenuItem.Checked = False
        JikiSuu50000ToolStripMenuItem.Checked = False

    End Sub

    Private Sub JikiSuu30ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu30ToolStripMenuItem.Click
        If JikiSuu30ToolStripMenuItem.Checked = True Then
            ' Like the other count handlers, this one writes m_Jiki_Suu only when its item ends
            ' the click checked. Otherwise the old count stays while the whole group shows no
            ' check.
            m_Jiki_Suu = 30
        End If


        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JIkiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu20ToolStripMenuItem.Checked = False
        JikiSuu40ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu5000ToolStripMenuItem.Checked = False
        JikiSuu50000ToolStripMenuItem.Checked = False

    End Sub

End Class
