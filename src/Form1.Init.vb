' Form1 sets up and runs a scrolling game inside a Windows Forms window. On Load it sizes and
' centres the window, lays the B360 by B480 picture box at the top-left corner, and loads every
' sprite and background from the images folder into its own PictureBox. It then ticks the default
' menu choices, resets the game state through InitData1_1, and only then enables Timer1.
' InitData1_1 clears the player, all seven shot pools, the enemies and the text banners in fields
' shared across the class, calling helper initialisers in a fixed order. MoveBack0_0_0 scrolls
' three background layers down at different speeds, with a speed ramp in one stretch of
' m_GameTime.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Size = New Size(376, 519)            'Window Size 376*519
        Me.StartPosition = FormStartPosition.CenterScreen       'Window Position Center Screen
        ' Calling Show here makes the window visible before the long run of image loads below, so
        ' it appears while the files are still being read.
        Me.Show()
        PicOnScreen1.Left = 0
        PicOnScreen1.Top = 0
        ' The play area is B360 by B480. MoveBack0_0_0 wraps the backgrounds at the same B480
        ' height, and the enemy start X is centred within B360.
        PicOnScreen1.Size = New Size(B360, B480)
        ' Image.FromFile resolves "images/..." against the current working directory, not the
        ' executable's folder, and keeps each file open while its image is in use. If any file is
        ' missing it throws, which ends Load early, so the menu defaults, InitData1_1 and Timer1
        ' below never run.
        Me.BackgroundImage = Image.FromFile("images/Kabegami01.jpg")
        picTitle01.Image = Image.FromFile("images/Op01.png")
        picTitle02.Image = Image.FromFile("images/Op02.png")
        picBack0_0_0.Image = Image.FromFile("images/Back0_0_0.png")
        picBack1_0_0.Image = Image.FromFile("images/Back1_0_0.png")
        picBack2_0_0.Image = Image.FromFile("images/Back2_0_0.png")
        picBack3_0_1.Image = Image.FromFile("images/Back3_0_1.png")
        picBack4_0_1.Image = Image.FromFile("images/Back4_0_1.png")
        picBack0_0_1.Image = Image.FromFile("images/Back0_0_1.png")
        picKiti0_0_0.Image = Image.FromFile("images/Kiti0_0_0.png")
        picJiki1_1.Image = Image.FromFile("images/Jiki1_1.png")
        picJiki1_1_t1_1.Image = Image.FromFile("images/Jiki1_1_t1_1.png")
        picMyshot1yg.Image = Image.FromFile("images/Myshot1yg.png")
        picFlhst1_2g.Image = Image.FromFile("images/Flhst12g.png")
        picSflh1_0g.Image = Image.FromFile("images/Sflh1_0g.png")
        picSflh1_1g.Image = Image.FromFile("images/Sflh1_1g.png")
        picSflh1_2g.Image = Image.FromFile("images/Sflh1_2g.png")
        picFlhst1_2.Image = Image.FromFile("images/Flhst12.png")
        picSflh1_0.Image = Image.FromFile("images/Sflh1_0.png")
        picSflh1_1.Image = Image.FromFile("images/Sflh1_1.png")
        picSflh1_2.Image = Image.FromFile("images/Sflh1_2.png")
        picFlhst2_2.Image = Image.FromFile("images/Flhst22.png")
        picFlw1_0.Image = Image.FromFile("images/Flw1_3.png")
        picFlw1_1.Image = Image.FromFile("images/Flw2_1.png")
        picFlw1_2.Image = Image.FromFile("images/Flw3_2.png")
        picSflhv1_1.Image = Image.FromFile("images/Sflhv1.png")
        picSflhv1_2.Image = Image.FromFile("images/Sflhv2.png")
        picFbom1_1.Image = Image.FromFile("images/Fbom1.png")
        picJ_L_1_1.Image = Image.FromFile("images/J_L_1_1.png")
        picJ_L_1_2.Image = Image.FromFile("images/J_L_1_2.png")
        picJ_L_1_3.Image = Image.FromFile("images/J_L_1_3.png")
        picJiki1_1_Kou1_1_1.Image = Image.FromFile("images/blade1_1.png")
        picZsBon_h13.Image = Image.FromFile("images/ZsBon_h13.png")
        picZsBon_h14.Image = Image.FromFile("images/ZsBon_h14.png")
        picMyshot1ygy.Image = Image.FromFile("images/Myshot1ygy.png")
        picMyshot1ygb.Image = Image.FromFile("images/Myshot1ygb.png")
        picMyshot1ygr_s.Image = Image.FromFile("images/Myshot1ygr_s.png")
        picMyshot1ygg.Image = Image.FromFile("images/Myshot1ygg.png")
        picMyshot1ygg_l.Image = Image.FromFile("images/Myshot1ygg_l.png")
        picMyshot1yg_h.Image = Image.FromFile("images/Myshot1ygh.png")
        picLockMk1_1.Image = Image.FromFile("images/LockMk1_1.png")
        picZbak5b.Image = Image.FromFile("images/Zbak5b.png")
        picZbak5bb.Image = Image.FromFile("images/Zbak5bb.png")
        picTeki1_0_1.Image = Image.FromFile("images/Szak1.png")
        picTeki1_0_2.Image = Image.FromFile("images/Szak2.png")
        picTeki1_0_3.Image = Image.FromFile("images/Szak3.png")
        picTeki1_0_4.Image = Image.FromFile("images/Szak4.png")
        picTeki1_0_5.Image = Image.FromFile("images/Szak5.png")
        picTeki1_0_6.Image = Image.FromFile("images/Szak6.png")
        picTeki1_0_7.Image = Image.FromFile("images/Szak7.png")
        picTeki1_0_8.Image = Image.FromFile("images/Szak8.png")
        picTeki1_0_8o.Image = Image.FromFile("images/Szak8o.png")
        picTeki1_0_9.Image = Image.FromFile("images/Szak9.png")
        picTeki1_0_10.Image = Image.FromFile("images/Szak10.png")
        picTeki1_0_11.Image = Image.FromFile("images/Szak11.png")
        picTeki1_0_12.Image = Image.FromFile("images/Szak12.png")
        picTeki2_0_11.Image = Image.FromFile("images/Boss11.png")
        picTeki2_0_12.Image = Image.FromFile("images/Boss12.png")
        picTeki2_0_13.Image = Image.FromFile("images/Boss13.png")
        picTeki2_0_14.Image = Image.FromFile("images/Boss14.png")
        picTeki2_0_15.Image = Image.FromFile("images/Boss15.png")
        picVal15.Image = Image.FromFile("images/Val15.png")
        picItem1_1.Image = Image.FromFile("images/Spower1_1.png")
        picKiroku0_1.Image = Image.FromFile("images/Kiroku0_1.png")
        picRanking0_1.Image = Image.FromFile("images/Ranking0_1.png")
        picGameStart1_1.Image = Image.FromFile("images/Text_GameStart_1_1.png")
        picWarning1_1.Image = Image.FromFile("images/Text_Warning_1_1.png")
        picGameClear1_1.Image = Image.FromFile("images/Text_GameClear_1_1.png")
        picGameOver1_1.Image = Image.FromFile("images/Text_GameOver_1_1.png")
        picNextStage1_1.Image = Image.FromFile("images/Text_NextStage_1_1.png")
        picNextStage1_2.Image = Image.FromFile("images/Text_NextStage_1_2.png")
        picLayerImage1_1.Image = Image.FromFile("images/LayerCg14.png")
        picCd_Im_0_1.Image = Image.FromFile("images/Cd_Im_0_1.png")
        picCd_Im_0_2.Image = Image.FromFile("images/Cd_Im_0_2.png")
        picCd_Im_0_3.Image = Image.FromFile("images/Cd_Im_0_3.png")
        picCd_Im_0_4.Image = Image.FromFile("images/Cd_Im_0_4.png")
        picEndText0_1.Image = Image.FromFile("images/EndText0_1.png")
        picEndText0_2.Image = Image.FromFile("images/EndText0_2.png")
        picEndText0_3.Image = Image.FromFile("images/EndText0_3.png")
        ' PicOnScreen1 covers the play area, so right-clicking anywhere in the game opens
        ' ContextMenuStrip1.
        PicOnScreen1.ContextMenuStrip = Me.ContextMenuStrip1
        ' Each of these lines ticks one menu item as the default choice at startup. Only the
        ' Checked flag is set here; no other code in this file reads these items.
        Stage1ToolStripMenuItem.Checked = True
        Screen360480ToolStripMenuItem.Checked = True
        DToolStripMenuItem.Checked = True
        LockMarkToolStripMenuItem.Checked = True
        LockLaserToolStripMenuItem.Checked = True
        SpeedUpToolStripMenuItem.Checked = True
        MousePlayToolStripMenuItem.Checked = True
        BGMToolStripMenuItem.Checked = True
        ItemToolStripMenuItem.Checked = True
        EnemyBakuenToolStripMenuItem.Checked = True
        BladeCircleToolStripMenuItem.Checked = True
        Timer40ToolStripMenuItem.Checked = True
        JikiSuu50000ToolStripMenuItem.Checked = True
        NormalShot1ToolStripMenuItem.Checked = True
        BackSpeedLevel0ToolStripMenuItem.Checked = True
        BackObjectLevel2ToolStripMenuItem.Checked = True
        JikiSpeedLevel0ToolStripMenuItem.Checked = True
        EasyToolStripMenuItem.Checked = True
        ' State must be reset before Timer1 is enabled, so the timer's first tick never sees
        ' uninitialised positions or pools.
        Call InitData1_1()
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Resets every moving object to its starting state. It runs once from Form1_Load before Timer1
    ''' starts, and it can be called again to restart play. Positions are set to Er5550, Er6550,
    ''' -2550 or -3550, counters and direction values to 0, and only the player is left active.
    ''' </summary>
    Sub InitData1_1()
        ' The three background layers restart from the top of their wrap cycle; MoveBack0_0_0 adds
        ' to these Py values.
        ch_Back0_0_0_Py = 0
        ch_Back1_0_0_Py = 0
        ch_Back2_0_0_Py = 0
        ' Auto-play counters are cleared before the player is reset, so both start from zero
        ' together.
        Call InitAutoPlay_Jiki1_1()
        ' The player starts at (Er5550, Er6550). Shots below park at Er5550 on both axes, so the
        ' same constant serves as a shared starting value.
        ch_Jiki1_1_Px = Er5550
        ch_Jiki1_1_Py = Er6550

        ch_Jiki1_1_Dx = 0
        ch_Jiki1_1_Dy = 0
        ch_Jiki1_1_Sx1_1 = 0
        ch_Jiki1_1_Sx1_2 = 0
        ch_Jiki1_1_Sy1_1 = 0
        ch_Jiki1_1_Sy1_2 = 0
        ch_Jiki1_1_Acnt = 0
        ch_Jiki1_1_Acn = 0
        ch_Jiki1_1_BkfCt1_1 = 0
        ch_Jiki1_1_BkfCnt1_1 = 0
        ch_Jiki1_1_BonBon = 0
        ch_Jiki1_1_BonBon_Cnt = 0
        ' The player is the only object left active. Every shot, enemy and banner below is cleared
        ' to inactive.
        ch_Jiki1_1_Active = 1

        ' Shot kinds 1, 2, 3, 5 and 6 share this one index and are bounded by
        ' ch_Jiki1_1_Shot1_1_MAX, so their arrays must all hold at least that many plus one slots.
        ' Kinds 4 and 7 have their own loops and bounds below.
        Dim ch_Jiki1_1_Shot1_1_i As Integer
        ch_Jiki1_1_Shot1_1_i = 0
        ' Do ... Loop While tests at the bottom, so slot 0 is always cleared and the last index
        ' reached equals the MAX value. With a MAX of 0, exactly one slot is reset.
        Do
            ch_Jiki1_1_Shot1_1_Px(ch_Jiki1_1_Shot1_1_i) = Er5550
            ch_Jiki1_1_Shot1_1_Py(ch_Jiki1_1_Shot1_1_i) = Er5550
            ch_Jiki1_1_Shot1_1_Dx(ch_Jiki1_1_Shot1_1_i) = 0
            ch_Jiki1_1_Shot1_1_Dy(ch_Jiki1_1_Shot1_1_i) = 0
            ch_Jiki1_1_Shot1_1_Drt(ch_Jiki1_1_Shot1_1_i) = 0
            ch_Jiki1_1_Shot1_1_Dr(ch_Jiki1_1_Shot1_1_i) = 0
            ch_Jiki1_1_Shot1_1_Active(ch_Jiki1_1_Shot1_1_i) = 0
            ch_Jiki1_1_Shot1_1_Acnt(ch_Jiki1_1_Shot1_1_i) = 0
            ' Stf is zeroed here, and the Stb row for this shot is cleared in the inner loop that
            ' follows.
            ch_Jiki1_1_Shot1_1_Stf(ch_Jiki1_1_Shot1_1_i) = 0

            ' Stb is two-dimensional, holding one entry per shot slot and per enemy slot. Its
            ' second index runs 0 to ch_Teki1_1_MAX inclusive, so each row must be at least
            ' ch_Teki1_1_MAX + 1 wide.
            Dim ch_Jiki1_1_Shot1_1_j As Integer
            ch_Jiki1_1_Shot1_1_j = 0
            Do
                ch_Jiki1_1_Shot1_1_Stb(ch_Jiki1_1_Shot1_1_i, ch_Jiki1_1_Shot1_1_j) = 0
                ch_Jiki1_1_Shot1_1_j = ch_Jiki1_1_Shot1_1_j + 1
            Loop While ch_Jiki1_1_Shot1_1_j <= ch_Teki1_1_MAX

            ch_Jiki1_1_Shot1_2_Px(ch_Jiki1_1_Shot1_1_i) = Er5550
            ch_Jiki1_1_Shot1_2_Py(ch_Jiki1_1_Shot1_1_i) = Er5550
            ch_Jiki1_1_Shot1_2_Dx(ch_Jiki1_1_Shot1_1_i) = 0
            ch_Jiki1_1_Shot1_2_Dy(ch_Jiki1_1_Shot1_1_i) = 0
            ch_Jiki1_1_Shot1_2_Drt(ch_Jiki1_1_Shot1_1_i) = 0
            ch_Jiki1_1_Shot1_2_Dr(ch_Jiki1_1_Shot1_1_i) = 0
            ch_Jiki1_1_Shot1_2_Active(ch_Jiki1_1_Shot1_1_i) = 0
            ch_Jiki1_1_Shot1_2_Acnt(ch_Jiki1_1_Shot1_1_i) = 0
            ch_Jiki1_1_Shot1_2_Stf(ch_Jiki1_1_Shot1_1_i) = 0

            Dim ch_Jiki1_1_Shot1_2_j As Integer
            ch_Jiki1_1_Shot1_2_j = 0
            Do
                ch_Jiki1_1_Shot1_2_Stb(ch_Jiki1_1_Shot1_1_i, ch_Jiki1_1_Shot1_2_j) = 0
                ch_Jiki1_1_Shot1_2_j = ch_Jiki1_1_Shot1_2_j + 1
            Loop While ch_Jiki1_1_Shot1_2_j <= ch_Teki1_1_MAX

            ' Shot kind 3 has the same layout as kinds 1 and 2 and is reset with the same slot
            ' index.
            ch_Jiki1_1_Shot1_3_Px(ch_Jiki1_1_Shot1_1_i) = Er5550
            ch_Jiki1_1_Shot1_3_Py(ch_Jiki1_1_Shot1_1_i) = Er5550
            ch_Jiki1_1_Shot1_3_Dx(ch_Jiki1_1_Shot1_1_i) = 0
            ch_Jiki1_1_Shot1_3_Dy(ch_Jiki1_1_Shot1_1_i) = 0
            ch_Jiki1_1_Shot1_3_Drt(ch_Jiki1_1_Shot1_1_i) = 0
            ch_Jiki1_1_Shot1_3_Dr(ch_Jiki1_1_Shot1_1_i) = 0
            ch_Jiki1_1_Shot1_3_Active(ch_Jiki1_1_Shot1_1_i) = 0
            ch_Jiki1_1_Shot1_3_Acnt(ch_Jiki1_1_Shot1_1_i) = 0
            ch_Jiki1_1_Shot1_3_Stf(ch_Jiki1_1_Shot1_1_i) = 0

            Dim ch_Jiki1_1_Shot1_3_j As Integer
            ch_Jiki1_1_Shot1_3_j = 0
            Do
                ch_Jiki1_1_Shot1_3_Stb(ch_Jiki1_1_Shot1_1_i, ch_Jiki1_1_Shot1_3_j) = 0
                ch_Jiki1_1_Shot1_3_j = ch_Jiki1_1_Shot1_3_j + 1
            Loop While ch_Jiki1_1_Shot1_3_j <= ch_Teki1_1_MAX

            ' Kind 4 is absent from this loop because its slot count differs; it gets its own loop
            ' after this one.
            ch_Jiki1_1_Shot1_5_Px(ch_Jiki1_1_Shot1_1_i) = Er5550
            ch_Jiki1_1_Shot1_5_Py(ch_Jiki1_1_Shot1_1_i) = Er5550
            ch_Jiki1_1_Shot1_5_Dx(ch_Jiki1_1_Shot1_1_i) = 0
            ch_Jiki1_1_Shot1_5_Dy(ch_Jiki1_1_Shot1_1_i) = 0
            ch_Jiki1_1_Shot1_5_Drt(ch_Jiki1_1_Shot1_1_i) = 0
            ch_Jiki1_1_Shot1_5_Dr(ch_Jiki1_1_Shot1_1_i) = 0
            ch_Jiki1_1_Shot1_5_Active(ch_Jiki1_1_Shot1_1_i) = 0
            ch_Jiki1_1_Shot1_5_Acnt(ch_Jiki1_1_Shot1_1_i) = 0
            ch_Jiki1_1_Shot1_5_Stf(ch_Jiki1_1_Shot1_1_i) = 0

            Dim ch_Jiki1_1_Shot1_5_j As Integer
            ch_Jiki1_1_Shot1_5_j = 0
            Do
                ch_Jiki1_1_Shot1_5_Stb(ch_Jiki1_1_Shot1_1_i, ch_Jiki1_1_Shot1_5_j) = 0
                ch_Jiki1_1_Shot1_5_j = ch_Jiki1_1_Shot1_5_j + 1
            Loop While ch_Jiki1_1_Shot1_5_j <= ch_Teki1_1_MAX

            ch_Jiki1_1_Shot1_6_Px(ch_Jiki1_1_Shot1_1_i) = Er5550
            ch_Jiki1_1_Shot1_6_Py(ch_Jiki1_1_Shot1_1_i) = Er5550
            ch_Jiki1_1_Shot1_6_Dx(ch_Jiki1_1_Shot1_1_i) = 0
            ch_Jiki1_1_Shot1_6_Dy(ch_Jiki1_1_Shot1_1_i) = 0
            ch_Jiki1_1_Shot1_6_Drt(ch_Jiki1_1_Shot1_1_i) = 0
            ch_Jiki1_1_Shot1_6_Dr(ch_Jiki1_1_Shot1_1_i) = 0
            ch_Jiki1_1_Shot1_6_Active(ch_Jiki1_1_Shot1_1_i) = 0
            ch_Jiki1_1_Shot1_6_Acnt(ch_Jiki1_1_Shot1_1_i) = 0
            ch_Jiki1_1_Shot1_6_Stf(ch_Jiki1_1_Shot1_1_i) = 0

            Dim ch_Jiki1_1_Shot1_6_j As Integer
            ch_Jiki1_1_Shot1_6_j = 0
            Do
                ch_Jiki1_1_Shot1_6_Stb(ch_Jiki1_1_Shot1_1_i, ch_Jiki1_1_Shot1_6_j) = 0
                ch_Jiki1_1_Shot1_6_j = ch_Jiki1_1_Shot1_6_j + 1
            Loop While ch_Jiki1_1_Shot1_6_j <= ch_Teki1_1_MAX

            ' The outer index advances only after all five shot kinds have been reset for this
            ' slot.
            ch_Jiki1_1_Shot1_1_i = ch_Jiki1_1_Shot1_1_i + 1
        Loop While ch_Jiki1_1_Shot1_1_i <= ch_Jiki1_1_Shot1_1_MAX

        ' Shot kind 4 is reset over 0 to ch_Jiki1_1_Shot1_4_MAX, with the same field layout and
        ' per-enemy Stb row as the kinds above.
        Dim ch_Jiki1_1_Shot1_4_i As Integer
        ch_Jiki1_1_Shot1_4_i = 0
        Do
            ch_Jiki1_1_Shot1_4_Px(ch_Jiki1_1_Shot1_4_i) = Er5550
            ch_Jiki1_1_Shot1_4_Py(ch_Jiki1_1_Shot1_4_i) = Er5550
            ch_Jiki1_1_Shot1_4_Dx(ch_Jiki1_1_Shot1_4_i) = 0
            ch_Jiki1_1_Shot1_4_Dy(ch_Jiki1_1_Shot1_4_i) = 0
            ch_Jiki1_1_Shot1_4_Drt(ch_Jiki1_1_Shot1_4_i) = 0
            ch_Jiki1_1_Shot1_4_Dr(ch_Jiki1_1_Shot1_4_i) = 0
            ch_Jiki1_1_Shot1_4_Active(ch_Jiki1_1_Shot1_4_i) = 0
            ch_Jiki1_1_Shot1_4_Acnt(ch_Jiki1_1_Shot1_4_i) = 0
            ch_Jiki1_1_Shot1_4_Stf(ch_Jiki1_1_Shot1_4_i) = 0

            Dim ch_Jiki1_1_Shot1_4_j As Integer
            ch_Jiki1_1_Shot1_4_j = 0
            Do
                ch_Jiki1_1_Shot1_4_Stb(ch_Jiki1_1_Shot1_4_i, ch_Jiki1_1_Shot1_4_j) = 0
                ch_Jiki1_1_Shot1_4_j = ch_Jiki1_1_Shot1_4_j + 1
            Loop While ch_Jiki1_1_Shot1_4_j <= ch_Teki1_1_MAX

            ch_Jiki1_1_Shot1_4_i = ch_Jiki1_1_Shot1_4_i + 1
        Loop While ch_Jiki1_1_Shot1_4_i <= ch_Jiki1_1_Shot1_4_MAX

        ' Shot kind 7 has its own bound, ch_Jiki1_1_Shot1_7_MAX. Its inner loop reuses the name
        ' ch_Jiki1_1_Shot1_4_j, which is a fresh local inside this Do block.
        Dim ch_Jiki1_1_Shot1_7_i As Integer
        ch_Jiki1_1_Shot1_7_i = 0
        Do
            ch_Jiki1_1_Shot1_7_Px(ch_Jiki1_1_Shot1_7_i) = Er5550
            ch_Jiki1_1_Shot1_7_Py(ch_Jiki1_1_Shot1_7_i) = Er5550
            ch_Jiki1_1_Shot1_7_Dx(ch_Jiki1_1_Shot1_7_i) = 0
            ch_Jiki1_1_Shot1_7_Dy(ch_Jiki1_1_Shot1_7_i) = 0
            ch_Jiki1_1_Shot1_7_Drt(ch_Jiki1_1_Shot1_7_i) = 0
            ch_Jiki1_1_Shot1_7_Dr(ch_Jiki1_1_Shot1_7_i) = 0
            ch_Jiki1_1_Shot1_7_Active(ch_Jiki1_1_Shot1_7_i) = 0
            ch_Jiki1_1_Shot1_7_Acnt(ch_Jiki1_1_Shot1_7_i) = 0
            ch_Jiki1_1_Shot1_7_Stf(ch_Jiki1_1_Shot1_7_i) = 0

            Dim ch_Jiki1_1_Shot1_4_j As Integer
            ch_Jiki1_1_Shot1_4_j = 0
            Do
                ch_Jiki1_1_Shot1_7_Stb(ch_Jiki1_1_Shot1_7_i, ch_Jiki1_1_Shot1_4_j) = 0
                ch_Jiki1_1_Shot1_4_j = ch_Jiki1_1_Shot1_4_j + 1
            Loop While ch_Jiki1_1_Shot1_4_j <= ch_Teki1_1_MAX

            ch_Jiki1_1_Shot1_7_i = ch_Jiki1_1_Shot1_7_i + 1
        Loop While ch_Jiki1_1_Shot1_7_i <= ch_Jiki1_1_Shot1_7_MAX

        ' These fourteen Py_Ft and Py_St values are single values per shot kind, not per slot, so
        ' they are reset once outside the loops.
        ch_Jiki1_1_Shot1_1_Py_Ft = 0
        ch_Jiki1_1_Shot1_1_Py_St = 0
        ch_Jiki1_1_Shot1_2_Py_Ft = 0
        ch_Jiki1_1_Shot1_2_Py_St = 0
        ch_Jiki1_1_Shot1_3_Py_Ft = 0
        ch_Jiki1_1_Shot1_3_Py_St = 0
        ch_Jiki1_1_Shot1_4_Py_Ft = 0
        ch_Jiki1_1_Shot1_4_Py_St = 0
        ch_Jiki1_1_Shot1_5_Py_Ft = 0
        ch_Jiki1_1_Shot1_5_Py_St = 0
        ch_Jiki1_1_Shot1_6_Py_Ft = 0
        ch_Jiki1_1_Shot1_6_Py_St = 0
        ch_Jiki1_1_Shot1_7_Py_Ft = 0
        ch_Jiki1_1_Shot1_7_Py_St = 0

        ' The Stb setup helpers run after the loops above have zeroed every Stb entry, one helper
        ' per shot kind from 1 to 7.
        Call InitJiki1_1_Stb1_1_Shot1_1()
        Call InitJiki1_1_Stb1_1_Shot1_2()
        Call InitJiki1_1_Stb1_1_Shot1_3()
        Call InitJiki1_1_Stb1_1_Shot1_4()
        Call InitJiki1_1_Stb1_1_Shot1_5()
        Call InitJiki1_1_Stb1_1_Shot1_6()
        Call InitJiki1_1_Stb1_1_Shot1_7()

        ' Lock, ray, ray-shot and player explosion-smoke state are initialised next, each by its
        ' own helper, before the enemies are reset.
        Call InitJiki1_1_Lock1_1()

        Call InitJiki1_1_Ray1_1()

        Call InitJiki1_1_Stb1_1_RayShot1_1()

        Call InitJiki1_1_Bakuhatuen1_1_0()
        ' Enemy slots run 0 to ch_Teki1_1_MAX inclusive, the same range used for the second index
        ' of every Stb array above.
        Dim ch_Teki1_1_i As Integer
        ch_Teki1_1_i = 0
        Do
            ' This centres a span 30 wide across the B360 width: (360 - 30) / 2 = 165.
            ch_Teki1_1_Px(ch_Teki1_1_i) = CInt((B360 - 30) / 2)
            ' Py of -2550 lies far outside the 0 to B480 play area, and Active is 0, so no enemy
            ' is on screen or in play after a reset.
            ch_Teki1_1_Py(ch_Teki1_1_i) = -2550
            ch_Teki1_1_Dx(ch_Teki1_1_i) = 0
            ch_Teki1_1_Dy(ch_Teki1_1_i) = 0
            ch_Teki1_1_BonBon(ch_Teki1_1_i) = 0
            ch_Teki1_1_BonBon_Cnt(ch_Teki1_1_i) = 0
            ch_Teki1_1_Active(ch_Teki1_1_i) = 0
            ch_Teki1_1_Mrt1_1(ch_Teki1_1_i) = 0
            ch_Teki1_1_Mr1_1(ch_Teki1_1_i) = 0
            ch_Teki1_1_Drt1_1(ch_Teki1_1_i) = 0
            ch_Teki1_1_Dr1_1(ch_Teki1_1_i) = 0
            ch_Teki1_1_Drt1_1(ch_Teki1_1_i) = 0
            ch_Teki1_1_Dr1_1(ch_Teki1_1_i) = 0
            ch_Teki1_1_Rt1_1(ch_Teki1_1_i) = 0
            ch_Teki1_1_Rot1_1(ch_Teki1_1_i) = 0
            ch_Teki1_1_Rt1_2(ch_Teki1_1_i) = 0
            ch_Teki1_1_Rot1_2(ch_Teki1_1_i) = 0
            ch_Teki1_1_Rt1_3(ch_Teki1_1_i) = 0
            ch_Teki1_1_Rot1_3(ch_Teki1_1_i) = 0
            ch_Teki1_1_Rt1_4(ch_Teki1_1_i) = 0
            ch_Teki1_1_Rt1_5(ch_Teki1_1_i) = 0
            ch_Teki1_1_Rt1_6(ch_Teki1_1_i) = 0
            ch_Teki1_1_Rt1_7(ch_Teki1_1_i) = 0
            ch_Teki1_1_Rt1_8(ch_Teki1_1_i) = 0
            ch_Teki1_1_Sxyt1_1(ch_Teki1_1_i) = 0
            ch_Teki1_1_Sx1_1(ch_Teki1_1_i) = 0
            ch_Teki1_1_Sx1_2(ch_Teki1_1_i) = 0
            ch_Teki1_1_Sy1_1(ch_Teki1_1_i) = 0
            ch_Teki1_1_Sy1_2(ch_Teki1_1_i) = 0
            ch_Teki1_1_BkfCt1_1(ch_Teki1_1_i) = 0
            ' Each enemy's movement, rotation, Sx and Sy, and BkfCt and BkfCnt counters are all
            ' back at 0, so a restarted enemy carries nothing over from the last run.
            ch_Teki1_1_BkfCnt1_1(ch_Teki1_1_i) = 0

            ch_Teki1_1_i = ch_Teki1_1_i + 1
        Loop While ch_Teki1_1_i <= ch_Teki1_1_MAX
        ' Enemy value, V4 value, explosion smoke and item state are initialised after the enemy
        ' slots have been cleared.
        Call InitTeki1_1_V_Val1_1_0()
        Call InitTeki1_1_V4_1_Val0_0_0()
        Call InitTeki1_1_Bakuhatuen1_1_0()
        Call InitItem1_1()

        ' Every text banner is parked at (-2550, -3550), well outside the B360 by B480 area, with
        ' zero speed and its animation counters cleared.
        ch_GameStart1_1_Px = -2550
        ch_GameStart1_1_Py = -3550
        ch_GameStart1_1_Dx = 0
        ch_GameStart1_1_Dy = 0
        ch_GameStart1_1_Acnt = 0
        ch_GameStart1_1_Acn = 0

        ch_Warning1_1_Px = -2550
        ch_Warning1_1_Py = -3550
        ch_Warning1_1_Dx = 0
        ch_Warning1_1_Dy = 0
        ch_Warning1_1_Acnt = 0
        ch_Warning1_1_Acn = 0

        ch_GameClear1_1_Px = -2550
        ch_GameClear1_1_Py = -3550
        ch_GameClear1_1_Dx = 0
        ch_GameClear1_1_Dy = 0
        ch_GameClear1_1_Acnt = 0
        ch_GameClear1_1_Acn = 0

        ch_GameOver1_1_Px = -2550
        ch_GameOver1_1_Py = -3550
        ch_GameOver1_1_Dx = 0
        ch_GameOver1_1_Dy = 0
        ch_GameOver1_1_Acnt = 0
        ch_GameOver1_1_Acn = 0

        ' The staff roll keeps only position and speed; it has no Acnt or Acn counters to clear.
        ch_StaffRoll1_1_Px = -2550
        ch_StaffRoll1_1_Py = -3550
        ch_StaffRoll1_1_Dx = 0
        ch_StaffRoll1_1_Dy = 0

        ' On_Cnt, On_Px and On_Py are zeroed last, after every object has been reset.
        On_Cnt = 0
        On_Px = 0
        On_Py = 0
    End Sub

    ''' <summary>
    ''' Advances the three background layers by one step. Layers 0, 1 and 2 move by base speeds 2, 4
    ''' and 6 plus m_Back_Speed_Level, so they scroll at different rates. Each layer's Py wraps back
    ''' to 0 on reaching B480.
    ''' </summary>
    Sub MoveBack0_0_0()
        ' For m_GameTime up to 200 the method returns at once, so the backgrounds stay still at
        ' the start.
        If m_GameTime < 201 Then Exit Sub

        ' Between 2501 and 4100 inclusive the speed rises with time. Outside that window, which
        ' also covers times after 4100, the else branch applies the flat base speed, so the speed
        ' drops straight back to base at 4101.
        If m_GameTime >= 2501 And m_GameTime <= 4100 Then
            ch_Back0_0_0_Dx = 0
            ' Here is a worked example at m_Back_Speed_Level 0. At time 3001 the step is 2 + 0.02
            ' * 500 = 12. At time 4100 it is 2 + 31.98, which CInt rounds to 34. CInt rounds
            ' halves to even, so at time 2526 the value 2.5 becomes 2, not 3.
            ch_Back0_0_0_Dy = CInt(2 + m_Back_Speed_Level + 0.02 * (m_GameTime - 2501))
            ' When m_Back_No is 1 or more, Px is held at 0; for 0 or negative values Px keeps
            ' whatever it had. Dx is always 0, so the layers never move sideways.
            If m_Back_No >= 1 Or m_Back_No = 40 Then ch_Back0_0_0_Px = 0
            If m_Back_No = 20 Or m_Back_No = 30 Or m_Back_No = 50 Or m_Back_No = 60 Or m_Back_No = 70 Then ch_Back0_0_0_Px = 0
            ' Py only grows, which means the layer always scrolls downward.
            ch_Back0_0_0_Py += ch_Back0_0_0_Dy
            ' The wrap resets to exactly 0 and drops any overshoot. For example, Py of 478 plus a
            ' step of 6 gives 484, which becomes 0, not 4.
            If ch_Back0_0_0_Py >= B480 Then ch_Back0_0_0_Py = 0
        Else
            ' This is the flat base speed before 2501 and after 4100.
            ch_Back0_0_0_Dx = 0
            ch_Back0_0_0_Dy = 2 + m_Back_Speed_Level
            If m_Back_No >= 1 Or m_Back_No = 40 Then ch_Back0_0_0_Px = 0
            If m_Back_No = 20 Or m_Back_No = 30 Or m_Back_No = 50 Or m_Back_No = 60 Or m_Back_No = 70 Then ch_Back0_0_0_Px = 0
            ch_Back0_0_0_Py += ch_Back0_0_0_Dy
            If ch_Back0_0_0_Py >= B480 Then ch_Back0_0_0_Py = 0
        End If

        If m_GameTime >= 2501 And m_GameTime <= 4100 Then
            ch_Back1_0_0_Dx = 0
            ' Layer 1 follows the same ramp from a base of 4. At time 3001 with level 0 the step
            ' is 4 + 10 = 14.
            ch_Back1_0_0_Dy = CInt(4 + m_Back_Speed_Level + 0.02 * (m_GameTime - 2501))
            If m_Back_No >= 1 Or m_Back_No = 40 Then ch_Back1_0_0_Px = 0
            If m_Back_No = 20 Or m_Back_No = 30 Or m_Back_No = 50 Or m_Back_No = 60 Or m_Back_No = 70 Then ch_Back1_0_0_Px = 0
            ch_Back1_0_0_Py += ch_Back1_0_0_Dy
            If ch_Back1_0_0_Py >= B480 Then ch_Back1_0_0_Py = 0
        Else
            ch_Back1_0_0_Dx = 0
            ch_Back1_0_0_Dy = 4 + m_Back_Speed_Level
            If m_Back_No >= 1 Or m_Back_No = 40 Then ch_Back1_0_0_Px = 0
            If m_Back_No = 20 Or m_Back_No = 30 Or m_Back_No = 50 Or m_Back_No = 60 Or m_Back_No = 70 Then ch_Back1_0_0_Px = 0
            ch_Back1_0_0_Py += ch_Back1_0_0_Dy
            If ch_Back1_0_0_Py >= B480 Then ch_Back1_0_0_Py = 0
        End If

        ' Layer 2 is the fastest, ramping from a base of 6. The gap of 2 between each layer and
        ' the next stays constant through the ramp.
        If m_GameTime >= 2501 And m_GameTime <= 4100 Then
            ch_Back2_0_0_Dx = 0
            ch_Back2_0_0_Dy = CInt(6 + m_Back_Speed_Level + 0.02 * (m_GameTime - 2501))
            If m_Back_No >= 1 Or m_Back_No = 40 Then ch_Back2_0_0_Px = 0
            If m_Back_No = 20 Or m_Back_No = 30 Or m_Back_No = 50 Or m_Back_No = 60 Or m_Back_No = 70 Then ch_Back2_0_0_Px = 0
            ch_Back2_0_0_Py += ch_Back2_0_0_Dy
            If ch_Back2_0_0_Py >= B480 Then ch_Back2_0_0_Py = 0
        Else
            ch_Back2_0_0_Dx = 0
            ch_Back2_0_0_Dy = 6 + m_Back_Speed_Level
            If m_Back_No >= 1 Or m_Back_No = 40 Then ch_Back2_0_0_Px = 0
            If m_Back_No = 20 Or m_Back_No = 30 Or m_Back_No = 50 Or m_Back_No = 60 Or m_Back_No = 70 Then ch_Back2_0_0_Px = 0
            ch_Back2_0_0_Py += ch_Back2_0_0_Dy
            ' All three layers wrap at the same B480 height, matching the picture box height set
            ' in Form1_Load.
            If ch_Back2_0_0_Py >= B480 Then ch_Back2_0_0_Py = 0
        End If
    End Sub

    ''' <summary>
    ''' Zeroes the auto-play command and direction counters. InitData1_1 calls it before placing the
    ''' player, so auto-play starts fresh on every reset.
    ''' </summary>
    Sub InitAutoPlay_Jiki1_1()
        AutoPlay_Jiki1_1_Cmt = 0
        AutoPlay_Jiki1_1_Cm = 0
        AutoPlay_Jiki1_1_Drt1 = 0
        AutoPlay_Jiki1_1_Dr1 = 0
        AutoPlay_Jiki1_1_Drt2 = 0
        AutoPlay_Jiki1_1_Dr2 = 0
    End Sub

End Class
