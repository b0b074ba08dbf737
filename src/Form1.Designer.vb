Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PicOnScreen1 = New System.Windows.Forms.PictureBox()
        Me.picTitle01 = New System.Windows.Forms.PictureBox()
        Me.picTitle02 = New System.Windows.Forms.PictureBox()
        Me.picBack0_0_0 = New System.Windows.Forms.PictureBox()
        Me.picBack1_0_0 = New System.Windows.Forms.PictureBox()
        Me.picBack2_0_0 = New System.Windows.Forms.PictureBox()
        Me.picBack3_0_1 = New System.Windows.Forms.PictureBox()
        Me.picBack4_0_1 = New System.Windows.Forms.PictureBox()
        Me.picBack0_0_1 = New System.Windows.Forms.PictureBox()
        Me.picMyshot1yg = New System.Windows.Forms.PictureBox()
        Me.picJiki1_1 = New System.Windows.Forms.PictureBox()
        Me.picSflh1_0 = New System.Windows.Forms.PictureBox()
        Me.picSflh1_1 = New System.Windows.Forms.PictureBox()
        Me.picSflh1_2 = New System.Windows.Forms.PictureBox()
        Me.picFlhst1_2 = New System.Windows.Forms.PictureBox()
        Me.picFlw1_0 = New System.Windows.Forms.PictureBox()
        Me.picFlw1_1 = New System.Windows.Forms.PictureBox()
        Me.picFlw1_2 = New System.Windows.Forms.PictureBox()
        Me.picFlhst2_2 = New System.Windows.Forms.PictureBox()
        Me.picSflhv1_1 = New System.Windows.Forms.PictureBox()
        Me.picSflhv1_2 = New System.Windows.Forms.PictureBox()
        Me.picFbom1_1 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_0_1 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_0_3 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_0_2 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_0_4 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_0_5 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_0_10 = New System.Windows.Forms.PictureBox()
        Me.picZbak5b = New System.Windows.Forms.PictureBox()
        Me.picTeki1_0_6 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_0_7 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_0_8 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_0_8o = New System.Windows.Forms.PictureBox()
        Me.picTeki1_0_9 = New System.Windows.Forms.PictureBox()
        Me.picJ_L_1_1 = New System.Windows.Forms.PictureBox()
        Me.picJ_L_1_2 = New System.Windows.Forms.PictureBox()
        Me.picJ_L_1_3 = New System.Windows.Forms.PictureBox()
        Me.picMyshot1ygy = New System.Windows.Forms.PictureBox()
        Me.picMyshot1ygb = New System.Windows.Forms.PictureBox()
        Me.picMyshot1ygr_s = New System.Windows.Forms.PictureBox()
        Me.picLockMk1_1 = New System.Windows.Forms.PictureBox()
        Me.picTeki2_0_11 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_0_11 = New System.Windows.Forms.PictureBox()
        Me.picTeki2_0_12 = New System.Windows.Forms.PictureBox()
        Me.picMyshot1ygg = New System.Windows.Forms.PictureBox()
        Me.picMyshot1ygg_l = New System.Windows.Forms.PictureBox()
        Me.picMyshot1yg_h = New System.Windows.Forms.PictureBox()
        Me.picTeki2_0_13 = New System.Windows.Forms.PictureBox()
        Me.picTeki2_0_14 = New System.Windows.Forms.PictureBox()
        Me.picVal15 = New System.Windows.Forms.PictureBox()
        Me.picItem1_1 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_1_Kou1_1_1 = New System.Windows.Forms.PictureBox()
        Me.picZsBon_h13 = New System.Windows.Forms.PictureBox()
        Me.picZsBon_h14 = New System.Windows.Forms.PictureBox()
        Me.picKiroku0_1 = New System.Windows.Forms.PictureBox()
        Me.picKiti0_0_0 = New System.Windows.Forms.PictureBox()
        Me.picRanking0_1 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_0_12 = New System.Windows.Forms.PictureBox()
        Me.picTeki2_0_15 = New System.Windows.Forms.PictureBox()
        Me.picFlhst1_2g = New System.Windows.Forms.PictureBox()
        Me.picSflh1_0g = New System.Windows.Forms.PictureBox()
        Me.picSflh1_1g = New System.Windows.Forms.PictureBox()
        Me.picSflh1_2g = New System.Windows.Forms.PictureBox()
        Me.picGameStart1_1 = New System.Windows.Forms.PictureBox()
        Me.picWarning1_1 = New System.Windows.Forms.PictureBox()
        Me.picGameClear1_1 = New System.Windows.Forms.PictureBox()
        Me.picGameOver1_1 = New System.Windows.Forms.PictureBox()
        Me.picNextStage1_1 = New System.Windows.Forms.PictureBox()
        Me.picNextStage1_2 = New System.Windows.Forms.PictureBox()
        Me.picLayerImage1_1 = New System.Windows.Forms.PictureBox()
        Me.picCd_Im_0_1 = New System.Windows.Forms.PictureBox()
        Me.picCd_Im_0_2 = New System.Windows.Forms.PictureBox()
        Me.picCd_Im_0_3 = New System.Windows.Forms.PictureBox()
        Me.picCd_Im_0_4 = New System.Windows.Forms.PictureBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Stage1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Stage2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Stage3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Stage4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Stage5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StageAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Screen360480ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Screen480640ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Screen576768ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Screen8001067ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Screen480360ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Screen640480ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Screen800600ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Screen960720ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Screen1034776ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisplayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlendToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlayStyleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LockMarkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LockLaserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpeedUpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MutekiModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MousePlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BGMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnemyBakuenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BladeCircleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Jiki1Tenmetu1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer15ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer25ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer30ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer35ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer40ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer50ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer60ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer70ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlayerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSuu1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSuu2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSuu3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JIkiSuu4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSuu5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSuu10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSuu20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSuu30ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSuu40ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSuu50ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSuu100ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSuu1000ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSuu5000ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSuu50000ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NormalShot1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NormalShot2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PowerShotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrontBackShotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WaveShotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BomShotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoPlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoPlay1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoPlay2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoPlay3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoPlayOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReplayMemoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReplayStartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LevelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlphaBlendLevelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlendLevel0ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlendLevel1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlendLevel2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlendLevel3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackSpeedLevelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackSpeedLevel0ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackSpeedLevel1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackSpeedLevel2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackSpeedLevel3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackSpeedLevel4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackSpeedLevel5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackSpeedLevel6ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackSpeedLevel7ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackSpeedLevel8ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackObjectLevelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackObjectLevel0ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackObjectLevel1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackObjectLevel2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSpeedLevelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSpeedLevel0ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSpeedLevel1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSpeedLevel2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSpeedLevel3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSpeedLevel4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSpeedLevel5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSpeedLevel6ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSpeedLevel7ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSpeedLevel8ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GameLevelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VeryEasyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EasyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Version1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextDocument1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.picJiki1_1_t1_1 = New System.Windows.Forms.PictureBox()
        Me.picZbak5bb = New System.Windows.Forms.PictureBox()
        Me.picEndText0_1 = New System.Windows.Forms.PictureBox()
        Me.picEndText0_2 = New System.Windows.Forms.PictureBox()
        Me.picEndText0_3 = New System.Windows.Forms.PictureBox()
        CType(Me.PicOnScreen1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTitle01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTitle02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack1_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack2_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack3_0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack4_0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1yg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSflh1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSflh1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSflh1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFlhst1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFlw1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFlw1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFlw1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFlhst2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSflhv1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSflhv1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFbom1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_0_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_0_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picZbak5b, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_0_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_0_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_0_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_0_8o, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_0_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJ_L_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJ_L_1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJ_L_1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1ygy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1ygb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1ygr_s, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLockMk1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki2_0_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_0_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki2_0_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1ygg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1ygg_l, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1yg_h, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki2_0_13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki2_0_14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVal15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picItem1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1_Kou1_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picZsBon_h13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picZsBon_h14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picKiroku0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picKiti0_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRanking0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_0_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki2_0_15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFlhst1_2g, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSflh1_0g, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSflh1_1g, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSflh1_2g, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGameStart1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picWarning1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGameClear1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGameOver1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNextStage1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNextStage1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLayerImage1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCd_Im_0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCd_Im_0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCd_Im_0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCd_Im_0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.picJiki1_1_t1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picZbak5bb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEndText0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEndText0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEndText0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'Timer1
        Me.Timer1.Interval = 40
        'PicOnScreen1
        Me.PicOnScreen1.Location = New System.Drawing.Point(0, 0)
        Me.PicOnScreen1.Margin = New System.Windows.Forms.Padding(4)
        Me.PicOnScreen1.Name = "PicOnScreen1"
        Me.PicOnScreen1.Size = New System.Drawing.Size(21, 21)
        Me.PicOnScreen1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicOnScreen1.TabIndex = 0
        Me.PicOnScreen1.TabStop = False
        'picTitle01
        Me.picTitle01.Location = New System.Drawing.Point(29, 0)
        Me.picTitle01.Margin = New System.Windows.Forms.Padding(4)
        Me.picTitle01.Name = "picTitle01"
        Me.picTitle01.Size = New System.Drawing.Size(23, 21)
        Me.picTitle01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTitle01.TabIndex = 1
        Me.picTitle01.TabStop = False
        Me.picTitle01.Visible = False
        'picTitle02
        Me.picTitle02.Location = New System.Drawing.Point(60, 0)
        Me.picTitle02.Margin = New System.Windows.Forms.Padding(4)
        Me.picTitle02.Name = "picTitle02"
        Me.picTitle02.Size = New System.Drawing.Size(24, 21)
        Me.picTitle02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTitle02.TabIndex = 2
        Me.picTitle02.TabStop = False
        Me.picTitle02.Visible = False
        'picBack0_0_0
        Me.picBack0_0_0.Location = New System.Drawing.Point(92, 0)
        Me.picBack0_0_0.Margin = New System.Windows.Forms.Padding(4)
        Me.picBack0_0_0.Name = "picBack0_0_0"
        Me.picBack0_0_0.Size = New System.Drawing.Size(25, 21)
        Me.picBack0_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_0_0.TabIndex = 3
        Me.picBack0_0_0.TabStop = False
        Me.picBack0_0_0.Visible = False
        'picBack1_0_0
        Me.picBack1_0_0.Location = New System.Drawing.Point(125, 0)
        Me.picBack1_0_0.Margin = New System.Windows.Forms.Padding(4)
        Me.picBack1_0_0.Name = "picBack1_0_0"
        Me.picBack1_0_0.Size = New System.Drawing.Size(24, 21)
        Me.picBack1_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack1_0_0.TabIndex = 4
        Me.picBack1_0_0.TabStop = False
        Me.picBack1_0_0.Visible = False
        'picBack2_0_0
        Me.picBack2_0_0.Location = New System.Drawing.Point(157, 0)
        Me.picBack2_0_0.Margin = New System.Windows.Forms.Padding(4)
        Me.picBack2_0_0.Name = "picBack2_0_0"
        Me.picBack2_0_0.Size = New System.Drawing.Size(24, 21)
        Me.picBack2_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack2_0_0.TabIndex = 5
        Me.picBack2_0_0.TabStop = False
        Me.picBack2_0_0.Visible = False
        'picBack3_0_1
        Me.picBack3_0_1.Location = New System.Drawing.Point(189, 0)
        Me.picBack3_0_1.Margin = New System.Windows.Forms.Padding(4)
        Me.picBack3_0_1.Name = "picBack3_0_1"
        Me.picBack3_0_1.Size = New System.Drawing.Size(23, 21)
        Me.picBack3_0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack3_0_1.TabIndex = 6
        Me.picBack3_0_1.TabStop = False
        Me.picBack3_0_1.Visible = False
        'picBack4_0_1
        Me.picBack4_0_1.Location = New System.Drawing.Point(220, 0)
        Me.picBack4_0_1.Margin = New System.Windows.Forms.Padding(4)
        Me.picBack4_0_1.Name = "picBack4_0_1"
        Me.picBack4_0_1.Size = New System.Drawing.Size(24, 21)
        Me.picBack4_0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack4_0_1.TabIndex = 7
        Me.picBack4_0_1.TabStop = False
        Me.picBack4_0_1.Visible = False
        'picBack0_0_1
        Me.picBack0_0_1.Location = New System.Drawing.Point(252, 0)
        Me.picBack0_0_1.Margin = New System.Windows.Forms.Padding(4)
        Me.picBack0_0_1.Name = "picBack0_0_1"
        Me.picBack0_0_1.Size = New System.Drawing.Size(25, 21)
        Me.picBack0_0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_0_1.TabIndex = 8
        Me.picBack0_0_1.TabStop = False
        Me.picBack0_0_1.Visible = False
        'picMyshot1yg
        Me.picMyshot1yg.Location = New System.Drawing.Point(285, 0)
        Me.picMyshot1yg.Margin = New System.Windows.Forms.Padding(4)
        Me.picMyshot1yg.Name = "picMyshot1yg"
        Me.picMyshot1yg.Size = New System.Drawing.Size(24, 21)
        Me.picMyshot1yg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1yg.TabIndex = 9
        Me.picMyshot1yg.TabStop = False
        Me.picMyshot1yg.Visible = False
        'picJiki1_1
        Me.picJiki1_1.Location = New System.Drawing.Point(317, 0)
        Me.picJiki1_1.Margin = New System.Windows.Forms.Padding(4)
        Me.picJiki1_1.Name = "picJiki1_1"
        Me.picJiki1_1.Size = New System.Drawing.Size(25, 21)
        Me.picJiki1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1.TabIndex = 10
        Me.picJiki1_1.TabStop = False
        Me.picJiki1_1.Visible = False
        'picSflh1_0
        Me.picSflh1_0.Location = New System.Drawing.Point(351, 0)
        Me.picSflh1_0.Margin = New System.Windows.Forms.Padding(4)
        Me.picSflh1_0.Name = "picSflh1_0"
        Me.picSflh1_0.Size = New System.Drawing.Size(23, 21)
        Me.picSflh1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSflh1_0.TabIndex = 11
        Me.picSflh1_0.TabStop = False
        Me.picSflh1_0.Visible = False
        'picSflh1_1
        Me.picSflh1_1.Location = New System.Drawing.Point(381, 0)
        Me.picSflh1_1.Margin = New System.Windows.Forms.Padding(4)
        Me.picSflh1_1.Name = "picSflh1_1"
        Me.picSflh1_1.Size = New System.Drawing.Size(23, 21)
        Me.picSflh1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSflh1_1.TabIndex = 12
        Me.picSflh1_1.TabStop = False
        Me.picSflh1_1.Visible = False
        'picSflh1_2
        Me.picSflh1_2.Location = New System.Drawing.Point(415, 0)
        Me.picSflh1_2.Margin = New System.Windows.Forms.Padding(4)
        Me.picSflh1_2.Name = "picSflh1_2"
        Me.picSflh1_2.Size = New System.Drawing.Size(23, 21)
        Me.picSflh1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSflh1_2.TabIndex = 13
        Me.picSflh1_2.TabStop = False
        Me.picSflh1_2.Visible = False
        'picFlhst1_2
        Me.picFlhst1_2.Location = New System.Drawing.Point(445, 0)
        Me.picFlhst1_2.Margin = New System.Windows.Forms.Padding(4)
        Me.picFlhst1_2.Name = "picFlhst1_2"
        Me.picFlhst1_2.Size = New System.Drawing.Size(19, 21)
        Me.picFlhst1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFlhst1_2.TabIndex = 14
        Me.picFlhst1_2.TabStop = False
        Me.picFlhst1_2.Visible = False
        'picFlw1_0
        Me.picFlw1_0.Location = New System.Drawing.Point(0, 29)
        Me.picFlw1_0.Margin = New System.Windows.Forms.Padding(4)
        Me.picFlw1_0.Name = "picFlw1_0"
        Me.picFlw1_0.Size = New System.Drawing.Size(21, 20)
        Me.picFlw1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFlw1_0.TabIndex = 15
        Me.picFlw1_0.TabStop = False
        Me.picFlw1_0.Visible = False
        'picFlw1_1
        Me.picFlw1_1.Location = New System.Drawing.Point(29, 29)
        Me.picFlw1_1.Margin = New System.Windows.Forms.Padding(4)
        Me.picFlw1_1.Name = "picFlw1_1"
        Me.picFlw1_1.Size = New System.Drawing.Size(23, 20)
        Me.picFlw1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFlw1_1.TabIndex = 16
        Me.picFlw1_1.TabStop = False
        Me.picFlw1_1.Visible = False
        'picFlw1_2
        Me.picFlw1_2.Location = New System.Drawing.Point(60, 29)
        Me.picFlw1_2.Margin = New System.Windows.Forms.Padding(4)
        Me.picFlw1_2.Name = "picFlw1_2"
        Me.picFlw1_2.Size = New System.Drawing.Size(24, 20)
        Me.picFlw1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFlw1_2.TabIndex = 17
        Me.picFlw1_2.TabStop = False
        Me.picFlw1_2.Visible = False
        'picFlhst2_2
        Me.picFlhst2_2.Location = New System.Drawing.Point(92, 29)
        Me.picFlhst2_2.Margin = New System.Windows.Forms.Padding(4)
        Me.picFlhst2_2.Name = "picFlhst2_2"
        Me.picFlhst2_2.Size = New System.Drawing.Size(25, 20)
        Me.picFlhst2_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFlhst2_2.TabIndex = 18
        Me.picFlhst2_2.TabStop = False
        Me.picFlhst2_2.Visible = False
        'picSflhv1_1
        Me.picSflhv1_1.Location = New System.Drawing.Point(125, 29)
        Me.picSflhv1_1.Margin = New System.Windows.Forms.Padding(4)
        Me.picSflhv1_1.Name = "picSflhv1_1"
        Me.picSflhv1_1.Size = New System.Drawing.Size(24, 20)
        Me.picSflhv1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSflhv1_1.TabIndex = 19
        Me.picSflhv1_1.TabStop = False
        Me.picSflhv1_1.Visible = False
        'picSflhv1_2
        Me.picSflhv1_2.Location = New System.Drawing.Point(157, 29)
        Me.picSflhv1_2.Margin = New System.Windows.Forms.Padding(4)
        Me.picSflhv1_2.Name = "picSflhv1_2"
        Me.picSflhv1_2.Size = New System.Drawing.Size(24, 20)
        Me.picSflhv1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSflhv1_2.TabIndex = 20
        Me.picSflhv1_2.TabStop = False
        Me.picSflhv1_2.Visible = False
        'picFbom1_1
        Me.picFbom1_1.Location = New System.Drawing.Point(189, 29)
        Me.picFbom1_1.Margin = New System.Windows.Forms.Padding(4)
        Me.picFbom1_1.Name = "picFbom1_1"
        Me.picFbom1_1.Size = New System.Drawing.Size(23, 20)
        Me.picFbom1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFbom1_1.TabIndex = 21
        Me.picFbom1_1.TabStop = False
        Me.picFbom1_1.Visible = False
        'picTeki1_0_1
        Me.picTeki1_0_1.Location = New System.Drawing.Point(220, 29)
        Me.picTeki1_0_1.Margin = New System.Windows.Forms.Padding(4)
        Me.picTeki1_0_1.Name = "picTeki1_0_1"
        Me.picTeki1_0_1.Size = New System.Drawing.Size(24, 20)
        Me.picTeki1_0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_0_1.TabIndex = 22
        Me.picTeki1_0_1.TabStop = False
        Me.picTeki1_0_1.Visible = False
        'picTeki1_0_3
        Me.picTeki1_0_3.Location = New System.Drawing.Point(252, 29)
        Me.picTeki1_0_3.Margin = New System.Windows.Forms.Padding(4)
        Me.picTeki1_0_3.Name = "picTeki1_0_3"
        Me.picTeki1_0_3.Size = New System.Drawing.Size(25, 20)
        Me.picTeki1_0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_0_3.TabIndex = 23
        Me.picTeki1_0_3.TabStop = False
        Me.picTeki1_0_3.Visible = False
        'picTeki1_0_2
        Me.picTeki1_0_2.Location = New System.Drawing.Point(285, 29)
        Me.picTeki1_0_2.Margin = New System.Windows.Forms.Padding(4)
        Me.picTeki1_0_2.Name = "picTeki1_0_2"
        Me.picTeki1_0_2.Size = New System.Drawing.Size(24, 20)
        Me.picTeki1_0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_0_2.TabIndex = 24
        Me.picTeki1_0_2.TabStop = False
        Me.picTeki1_0_2.Visible = False
        'picTeki1_0_4
        Me.picTeki1_0_4.Location = New System.Drawing.Point(317, 29)
        Me.picTeki1_0_4.Margin = New System.Windows.Forms.Padding(4)
        Me.picTeki1_0_4.Name = "picTeki1_0_4"
        Me.picTeki1_0_4.Size = New System.Drawing.Size(25, 20)
        Me.picTeki1_0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_0_4.TabIndex = 25
        Me.picTeki1_0_4.TabStop = False
        Me.picTeki1_0_4.Visible = False
        'picTeki1_0_5
        Me.picTeki1_0_5.Location = New System.Drawing.Point(351, 29)
        Me.picTeki1_0_5.Margin = New System.Windows.Forms.Padding(4)
        Me.picTeki1_0_5.Name = "picTeki1_0_5"
        Me.picTeki1_0_5.Size = New System.Drawing.Size(23, 20)
        Me.picTeki1_0_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_0_5.TabIndex = 26
        Me.picTeki1_0_5.TabStop = False
        Me.picTeki1_0_5.Visible = False
        'picTeki1_0_10
        Me.picTeki1_0_10.Location = New System.Drawing.Point(381, 29)
        Me.picTeki1_0_10.Margin = New System.Windows.Forms.Padding(4)
        Me.picTeki1_0_10.Name = "picTeki1_0_10"
        Me.picTeki1_0_10.Size = New System.Drawing.Size(23, 20)
        Me.picTeki1_0_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_0_10.TabIndex = 27
        Me.picTeki1_0_10.TabStop = False
        Me.picTeki1_0_10.Visible = False
        'picZbak5b
        Me.picZbak5b.Location = New System.Drawing.Point(415, 29)
        Me.picZbak5b.Margin = New System.Windows.Forms.Padding(4)
        Me.picZbak5b.Name = "picZbak5b"
        Me.picZbak5b.Size = New System.Drawing.Size(23, 20)
        Me.picZbak5b.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picZbak5b.TabIndex = 28
        Me.picZbak5b.TabStop = False
        Me.picZbak5b.Visible = False
        'picTeki1_0_6
        Me.picTeki1_0_6.Location = New System.Drawing.Point(0, 56)
        Me.picTeki1_0_6.Margin = New System.Windows.Forms.Padding(4)
        Me.picTeki1_0_6.Name = "picTeki1_0_6"
        Me.picTeki1_0_6.Size = New System.Drawing.Size(21, 20)
        Me.picTeki1_0_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_0_6.TabIndex = 29
        Me.picTeki1_0_6.TabStop = False
        Me.picTeki1_0_6.Visible = False
        'picTeki1_0_7
        Me.picTeki1_0_7.Location = New System.Drawing.Point(29, 56)
        Me.picTeki1_0_7.Margin = New System.Windows.Forms.Padding(4)
        Me.picTeki1_0_7.Name = "picTeki1_0_7"
        Me.picTeki1_0_7.Size = New System.Drawing.Size(23, 20)
        Me.picTeki1_0_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_0_7.TabIndex = 30
        Me.picTeki1_0_7.TabStop = False
        Me.picTeki1_0_7.Visible = False
        'picTeki1_0_8
        Me.picTeki1_0_8.Location = New System.Drawing.Point(60, 56)
        Me.picTeki1_0_8.Margin = New System.Windows.Forms.Padding(4)
        Me.picTeki1_0_8.Name = "picTeki1_0_8"
        Me.picTeki1_0_8.Size = New System.Drawing.Size(24, 20)
        Me.picTeki1_0_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_0_8.TabIndex = 31
        Me.picTeki1_0_8.TabStop = False
        Me.picTeki1_0_8.Visible = False
        'picTeki1_0_8o
        Me.picTeki1_0_8o.Location = New System.Drawing.Point(92, 56)
        Me.picTeki1_0_8o.Margin = New System.Windows.Forms.Padding(4)
        Me.picTeki1_0_8o.Name = "picTeki1_0_8o"
        Me.picTeki1_0_8o.Size = New System.Drawing.Size(25, 20)
        Me.picTeki1_0_8o.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_0_8o.TabIndex = 32
        Me.picTeki1_0_8o.TabStop = False
        Me.picTeki1_0_8o.Visible = False
        'picTeki1_0_9
        Me.picTeki1_0_9.Location = New System.Drawing.Point(125, 56)
        Me.picTeki1_0_9.Margin = New System.Windows.Forms.Padding(4)
        Me.picTeki1_0_9.Name = "picTeki1_0_9"
        Me.picTeki1_0_9.Size = New System.Drawing.Size(24, 20)
        Me.picTeki1_0_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_0_9.TabIndex = 33
        Me.picTeki1_0_9.TabStop = False
        Me.picTeki1_0_9.Visible = False
        'picJ_L_1_1
        Me.picJ_L_1_1.Location = New System.Drawing.Point(157, 56)
        Me.picJ_L_1_1.Margin = New System.Windows.Forms.Padding(4)
        Me.picJ_L_1_1.Name = "picJ_L_1_1"
        Me.picJ_L_1_1.Size = New System.Drawing.Size(24, 20)
        Me.picJ_L_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJ_L_1_1.TabIndex = 34
        Me.picJ_L_1_1.TabStop = False
        Me.picJ_L_1_1.Visible = False
        'picJ_L_1_2
        Me.picJ_L_1_2.Location = New System.Drawing.Point(189, 56)
        Me.picJ_L_1_2.Margin = New System.Windows.Forms.Padding(4)
        Me.picJ_L_1_2.Name = "picJ_L_1_2"
        Me.picJ_L_1_2.Size = New System.Drawing.Size(23, 20)
        Me.picJ_L_1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJ_L_1_2.TabIndex = 35
        Me.picJ_L_1_2.TabStop = False
        Me.picJ_L_1_2.Visible = False
        'picJ_L_1_3
        Me.picJ_L_1_3.Location = New System.Drawing.Point(220, 56)
        Me.picJ_L_1_3.Margin = New System.Windows.Forms.Padding(4)
        Me.picJ_L_1_3.Name = "picJ_L_1_3"
        Me.picJ_L_1_3.Size = New System.Drawing.Size(24, 20)
        Me.picJ_L_1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJ_L_1_3.TabIndex = 36
        Me.picJ_L_1_3.TabStop = False
        Me.picJ_L_1_3.Visible = False
        'picMyshot1ygy
        Me.picMyshot1ygy.Location = New System.Drawing.Point(252, 56)
        Me.picMyshot1ygy.Margin = New System.Windows.Forms.Padding(4)
        Me.picMyshot1ygy.Name = "picMyshot1ygy"
        Me.picMyshot1ygy.Size = New System.Drawing.Size(25, 20)
        Me.picMyshot1ygy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygy.TabIndex = 37
        Me.picMyshot1ygy.TabStop = False
        Me.picMyshot1ygy.Visible = False
        'picMyshot1ygb
        Me.picMyshot1ygb.Location = New System.Drawing.Point(285, 56)
        Me.picMyshot1ygb.Margin = New System.Windows.Forms.Padding(4)
        Me.picMyshot1ygb.Name = "picMyshot1ygb"
        Me.picMyshot1ygb.Size = New System.Drawing.Size(24, 20)
        Me.picMyshot1ygb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygb.TabIndex = 38
        Me.picMyshot1ygb.TabStop = False
        Me.picMyshot1ygb.Visible = False
        'picMyshot1ygr_s
        Me.picMyshot1ygr_s.Location = New System.Drawing.Point(317, 56)
        Me.picMyshot1ygr_s.Margin = New System.Windows.Forms.Padding(4)
        Me.picMyshot1ygr_s.Name = "picMyshot1ygr_s"
        Me.picMyshot1ygr_s.Size = New System.Drawing.Size(25, 20)
        Me.picMyshot1ygr_s.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygr_s.TabIndex = 39
        Me.picMyshot1ygr_s.TabStop = False
        Me.picMyshot1ygr_s.Visible = False
        'picLockMk1_1
        Me.picLockMk1_1.Location = New System.Drawing.Point(351, 56)
        Me.picLockMk1_1.Margin = New System.Windows.Forms.Padding(4)
        Me.picLockMk1_1.Name = "picLockMk1_1"
        Me.picLockMk1_1.Size = New System.Drawing.Size(23, 20)
        Me.picLockMk1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLockMk1_1.TabIndex = 40
        Me.picLockMk1_1.TabStop = False
        Me.picLockMk1_1.Visible = False
        'picTeki2_0_11
        Me.picTeki2_0_11.Location = New System.Drawing.Point(381, 56)
        Me.picTeki2_0_11.Margin = New System.Windows.Forms.Padding(4)
        Me.picTeki2_0_11.Name = "picTeki2_0_11"
        Me.picTeki2_0_11.Size = New System.Drawing.Size(23, 20)
        Me.picTeki2_0_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki2_0_11.TabIndex = 41
        Me.picTeki2_0_11.TabStop = False
        Me.picTeki2_0_11.Visible = False
        'picTeki1_0_11
        Me.picTeki1_0_11.Location = New System.Drawing.Point(415, 56)
        Me.picTeki1_0_11.Margin = New System.Windows.Forms.Padding(4)
        Me.picTeki1_0_11.Name = "picTeki1_0_11"
        Me.picTeki1_0_11.Size = New System.Drawing.Size(23, 20)
        Me.picTeki1_0_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_0_11.TabIndex = 42
        Me.picTeki1_0_11.TabStop = False
        Me.picTeki1_0_11.Visible = False
        'picTeki2_0_12
        Me.picTeki2_0_12.Location = New System.Drawing.Point(0, 84)
        Me.picTeki2_0_12.Margin = New System.Windows.Forms.Padding(4)
        Me.picTeki2_0_12.Name = "picTeki2_0_12"
        Me.picTeki2_0_12.Size = New System.Drawing.Size(21, 19)
        Me.picTeki2_0_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki2_0_12.TabIndex = 43
        Me.picTeki2_0_12.TabStop = False
        Me.picTeki2_0_12.Visible = False
        'picMyshot1ygg
        Me.picMyshot1ygg.Location = New System.Drawing.Point(29, 84)
        Me.picMyshot1ygg.Margin = New System.Windows.Forms.Padding(4)
        Me.picMyshot1ygg.Name = "picMyshot1ygg"
        Me.picMyshot1ygg.Size = New System.Drawing.Size(23, 19)
        Me.picMyshot1ygg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygg.TabIndex = 44
        Me.picMyshot1ygg.TabStop = False
        Me.picMyshot1ygg.Visible = False
        'picMyshot1ygg_l
        Me.picMyshot1ygg_l.Location = New System.Drawing.Point(60, 84)
        Me.picMyshot1ygg_l.Margin = New System.Windows.Forms.Padding(4)
        Me.picMyshot1ygg_l.Name = "picMyshot1ygg_l"
        Me.picMyshot1ygg_l.Size = New System.Drawing.Size(24, 19)
        Me.picMyshot1ygg_l.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygg_l.TabIndex = 45
        Me.picMyshot1ygg_l.TabStop = False
        Me.picMyshot1ygg_l.Visible = False
        'picMyshot1yg_h
        Me.picMyshot1yg_h.Location = New System.Drawing.Point(92, 84)
        Me.picMyshot1yg_h.Margin = New System.Windows.Forms.Padding(4)
        Me.picMyshot1yg_h.Name = "picMyshot1yg_h"
        Me.picMyshot1yg_h.Size = New System.Drawing.Size(25, 19)
        Me.picMyshot1yg_h.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1yg_h.TabIndex = 46
        Me.picMyshot1yg_h.TabStop = False
        Me.picMyshot1yg_h.Visible = False
        'picTeki2_0_13
        Me.picTeki2_0_13.Location = New System.Drawing.Point(125, 84)
        Me.picTeki2_0_13.Margin = New System.Windows.Forms.Padding(4)
        Me.picTeki2_0_13.Name = "picTeki2_0_13"
        Me.picTeki2_0_13.Size = New System.Drawing.Size(24, 19)
        Me.picTeki2_0_13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki2_0_13.TabIndex = 47
        Me.picTeki2_0_13.TabStop = False
        Me.picTeki2_0_13.Visible = False
        'picTeki2_0_14
        Me.picTeki2_0_14.Location = New System.Drawing.Point(157, 84)
        Me.picTeki2_0_14.Margin = New System.Windows.Forms.Padding(4)
        Me.picTeki2_0_14.Name = "picTeki2_0_14"
        Me.picTeki2_0_14.Size = New System.Drawing.Size(24, 19)
        Me.picTeki2_0_14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki2_0_14.TabIndex = 48
        Me.picTeki2_0_14.TabStop = False
        Me.picTeki2_0_14.Visible = False
        'picVal15
        Me.picVal15.Location = New System.Drawing.Point(189, 84)
        Me.picVal15.Margin = New System.Windows.Forms.Padding(4)
        Me.picVal15.Name = "picVal15"
        Me.picVal15.Size = New System.Drawing.Size(23, 19)
        Me.picVal15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picVal15.TabIndex = 49
        Me.picVal15.TabStop = False
        Me.picVal15.Visible = False
        'picItem1_1
        Me.picItem1_1.Location = New System.Drawing.Point(220, 84)
        Me.picItem1_1.Margin = New System.Windows.Forms.Padding(4)
        Me.picItem1_1.Name = "picItem1_1"
        Me.picItem1_1.Size = New System.Drawing.Size(24, 19)
        Me.picItem1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picItem1_1.TabIndex = 50
        Me.picItem1_1.TabStop = False
        Me.picItem1_1.Visible = False
        'picJiki1_1_Kou1_1_1
        Me.picJiki1_1_Kou1_1_1.Location = New System.Drawing.Point(252, 84)
        Me.picJiki1_1_Kou1_1_1.Margin = New System.Windows.Forms.Padding(4)
        Me.picJiki1_1_Kou1_1_1.Name = "picJiki1_1_Kou1_1_1"
        Me.picJiki1_1_Kou1_1_1.Size = New System.Drawing.Size(25, 19)
        Me.picJiki1_1_Kou1_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1_Kou1_1_1.TabIndex = 51
        Me.picJiki1_1_Kou1_1_1.TabStop = False
        Me.picJiki1_1_Kou1_1_1.Visible = False
        'picZsBon_h13
        Me.picZsBon_h13.Location = New System.Drawing.Point(285, 84)
        Me.picZsBon_h13.Margin = New System.Windows.Forms.Padding(4)
        Me.picZsBon_h13.Name = "picZsBon_h13"
        Me.picZsBon_h13.Size = New System.Drawing.Size(24, 19)
        Me.picZsBon_h13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picZsBon_h13.TabIndex = 52
        Me.picZsBon_h13.TabStop = False
        Me.picZsBon_h13.Visible = False
        'picZsBon_h14
        Me.picZsBon_h14.Location = New System.Drawing.Point(317, 84)
        Me.picZsBon_h14.Margin = New System.Windows.Forms.Padding(4)
        Me.picZsBon_h14.Name = "picZsBon_h14"
        Me.picZsBon_h14.Size = New System.Drawing.Size(25, 19)
        Me.picZsBon_h14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picZsBon_h14.TabIndex = 53
        Me.picZsBon_h14.TabStop = False
        Me.picZsBon_h14.Visible = False
        'picKiroku0_1
        Me.picKiroku0_1.Location = New System.Drawing.Point(351, 84)
        Me.picKiroku0_1.Margin = New System.Windows.Forms.Padding(4)
        Me.picKiroku0_1.Name = "picKiroku0_1"
        Me.picKiroku0_1.Size = New System.Drawing.Size(23, 19)
        Me.picKiroku0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picKiroku0_1.TabIndex = 54
        Me.picKiroku0_1.TabStop = False
        Me.picKiroku0_1.Visible = False
        'picKiti0_0_0
        Me.picKiti0_0_0.Location = New System.Drawing.Point(381, 84)
        Me.picKiti0_0_0.Margin = New System.Windows.Forms.Padding(4)
        Me.picKiti0_0_0.Name = "picKiti0_0_0"
        Me.picKiti0_0_0.Size = New System.Drawing.Size(23, 19)
        Me.picKiti0_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picKiti0_0_0.TabIndex = 55
        Me.picKiti0_0_0.TabStop = False
        Me.picKiti0_0_0.Visible = False
        'picRanking0_1
        Me.picRanking0_1.Location = New System.Drawing.Point(415, 84)
        Me.picRanking0_1.Margin = New System.Windows.Forms.Padding(4)
        Me.picRanking0_1.Name = "picRanking0_1"
        Me.picRanking0_1.Size = New System.Drawing.Size(23, 19)
        Me.picRanking0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRanking0_1.TabIndex = 56
        Me.picRanking0_1.TabStop = False
        Me.picRanking0_1.Visible = False
        'picTeki1_0_12
        Me.picTeki1_0_12.Location = New System.Drawing.Point(0, 110)
        Me.picTeki1_0_12.Margin = New System.Windows.Forms.Padding(4)
        Me.picTeki1_0_12.Name = "picTeki1_0_12"
        Me.picTeki1_0_12.Size = New System.Drawing.Size(21, 19)
        Me.picTeki1_0_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_0_12.TabIndex = 57
        Me.picTeki1_0_12.TabStop = False
        Me.picTeki1_0_12.Visible = False
        'picTeki2_0_15
        Me.picTeki2_0_15.Location = New System.Drawing.Point(29, 110)
        Me.picTeki2_0_15.Margin = New System.Windows.Forms.Padding(4)
        Me.picTeki2_0_15.Name = "picTeki2_0_15"
        Me.picTeki2_0_15.Size = New System.Drawing.Size(23, 19)
        Me.picTeki2_0_15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki2_0_15.TabIndex = 58
        Me.picTeki2_0_15.TabStop = False
        Me.picTeki2_0_15.Visible = False
        'picFlhst1_2g
        Me.picFlhst1_2g.Location = New System.Drawing.Point(60, 110)
        Me.picFlhst1_2g.Margin = New System.Windows.Forms.Padding(4)
        Me.picFlhst1_2g.Name = "picFlhst1_2g"
        Me.picFlhst1_2g.Size = New System.Drawing.Size(24, 19)
        Me.picFlhst1_2g.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFlhst1_2g.TabIndex = 59
        Me.picFlhst1_2g.TabStop = False
        Me.picFlhst1_2g.Visible = False
        'picSflh1_0g
        Me.picSflh1_0g.Location = New System.Drawing.Point(92, 110)
        Me.picSflh1_0g.Margin = New System.Windows.Forms.Padding(4)
        Me.picSflh1_0g.Name = "picSflh1_0g"
        Me.picSflh1_0g.Size = New System.Drawing.Size(25, 19)
        Me.picSflh1_0g.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSflh1_0g.TabIndex = 60
        Me.picSflh1_0g.TabStop = False
        Me.picSflh1_0g.Visible = False
        'picSflh1_1g
        Me.picSflh1_1g.Location = New System.Drawing.Point(125, 110)
        Me.picSflh1_1g.Margin = New System.Windows.Forms.Padding(4)
        Me.picSflh1_1g.Name = "picSflh1_1g"
        Me.picSflh1_1g.Size = New System.Drawing.Size(24, 19)
        Me.picSflh1_1g.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSflh1_1g.TabIndex = 61
        Me.picSflh1_1g.TabStop = False
        Me.picSflh1_1g.Visible = False
        'picSflh1_2g
        Me.picSflh1_2g.Location = New System.Drawing.Point(157, 110)
        Me.picSflh1_2g.Margin = New System.Windows.Forms.Padding(4)
        Me.picSflh1_2g.Name = "picSflh1_2g"
        Me.picSflh1_2g.Size = New System.Drawing.Size(24, 19)
        Me.picSflh1_2g.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSflh1_2g.TabIndex = 62
        Me.picSflh1_2g.TabStop = False
        Me.picSflh1_2g.Visible = False
        'picGameStart1_1
        Me.picGameStart1_1.Location = New System.Drawing.Point(189, 110)
        Me.picGameStart1_1.Margin = New System.Windows.Forms.Padding(4)
        Me.picGameStart1_1.Name = "picGameStart1_1"
        Me.picGameStart1_1.Size = New System.Drawing.Size(23, 19)
        Me.picGameStart1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picGameStart1_1.TabIndex = 63
        Me.picGameStart1_1.TabStop = False
        Me.picGameStart1_1.Visible = False
        'picWarning1_1
        Me.picWarning1_1.Location = New System.Drawing.Point(220, 110)
        Me.picWarning1_1.Margin = New System.Windows.Forms.Padding(4)
        Me.picWarning1_1.Name = "picWarning1_1"
        Me.picWarning1_1.Size = New System.Drawing.Size(24, 19)
        Me.picWarning1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picWarning1_1.TabIndex = 64
        Me.picWarning1_1.TabStop = False
        Me.picWarning1_1.Visible = False
        'picGameClear1_1
        Me.picGameClear1_1.Location = New System.Drawing.Point(252, 110)
        Me.picGameClear1_1.Margin = New System.Windows.Forms.Padding(4)
        Me.picGameClear1_1.Name = "picGameClear1_1"
        Me.picGameClear1_1.Size = New System.Drawing.Size(25, 19)
        Me.picGameClear1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picGameClear1_1.TabIndex = 65
        Me.picGameClear1_1.TabStop = False
        Me.picGameClear1_1.Visible = False
        'picGameOver1_1
        Me.picGameOver1_1.Location = New System.Drawing.Point(285, 110)
        Me.picGameOver1_1.Margin = New System.Windows.Forms.Padding(4)
        Me.picGameOver1_1.Name = "picGameOver1_1"
        Me.picGameOver1_1.Size = New System.Drawing.Size(24, 19)
        Me.picGameOver1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picGameOver1_1.TabIndex = 66
        Me.picGameOver1_1.TabStop = False
        Me.picGameOver1_1.Visible = False
        'picNextStage1_1
        Me.picNextStage1_1.Location = New System.Drawing.Point(317, 110)
        Me.picNextStage1_1.Margin = New System.Windows.Forms.Padding(4)
        Me.picNextStage1_1.Name = "picNextStage1_1"
        Me.picNextStage1_1.Size = New System.Drawing.Size(25, 19)
        Me.picNextStage1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picNextStage1_1.TabIndex = 67
        Me.picNextStage1_1.TabStop = False
        Me.picNextStage1_1.Visible = False
        'picNextStage1_2
        Me.picNextStage1_2.Location = New System.Drawing.Point(351, 110)
        Me.picNextStage1_2.Margin = New System.Windows.Forms.Padding(4)
        Me.picNextStage1_2.Name = "picNextStage1_2"
        Me.picNextStage1_2.Size = New System.Drawing.Size(23, 19)
        Me.picNextStage1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picNextStage1_2.TabIndex = 68
        Me.picNextStage1_2.TabStop = False
        Me.picNextStage1_2.Visible = False
        'picLayerImage1_1
        Me.picLayerImage1_1.Location = New System.Drawing.Point(381, 110)
        Me.picLayerImage1_1.Margin = New System.Windows.Forms.Padding(4)
        Me.picLayerImage1_1.Name = "picLayerImage1_1"
        Me.picLayerImage1_1.Size = New System.Drawing.Size(23, 19)
        Me.picLayerImage1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLayerImage1_1.TabIndex = 69
        Me.picLayerImage1_1.TabStop = False
        Me.picLayerImage1_1.Visible = False
        'picCd_Im_0_1
        Me.picCd_Im_0_1.Location = New System.Drawing.Point(415, 110)
        Me.picCd_Im_0_1.Margin = New System.Windows.Forms.Padding(4)
        Me.picCd_Im_0_1.Name = "picCd_Im_0_1"
        Me.picCd_Im_0_1.Size = New System.Drawing.Size(23, 19)
        Me.picCd_Im_0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCd_Im_0_1.TabIndex = 70
        Me.picCd_Im_0_1.TabStop = False
        Me.picCd_Im_0_1.Visible = False
        'picCd_Im_0_2
        Me.picCd_Im_0_2.Location = New System.Drawing.Point(0, 136)
        Me.picCd_Im_0_2.Margin = New System.Windows.Forms.Padding(4)
        Me.picCd_Im_0_2.Name = "picCd_Im_0_2"
        Me.picCd_Im_0_2.Size = New System.Drawing.Size(21, 18)
        Me.picCd_Im_0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCd_Im_0_2.TabIndex = 71
        Me.picCd_Im_0_2.TabStop = False
        Me.picCd_Im_0_2.Visible = False
        'picCd_Im_0_3
        Me.picCd_Im_0_3.Location = New System.Drawing.Point(29, 136)
        Me.picCd_Im_0_3.Margin = New System.Windows.Forms.Padding(4)
        Me.picCd_Im_0_3.Name = "picCd_Im_0_3"
        Me.picCd_Im_0_3.Size = New System.Drawing.Size(23, 18)
        Me.picCd_Im_0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCd_Im_0_3.TabIndex = 72
        Me.picCd_Im_0_3.TabStop = False
        Me.picCd_Im_0_3.Visible = False
        'picCd_Im_0_4
        Me.picCd_Im_0_4.Location = New System.Drawing.Point(60, 136)
        Me.picCd_Im_0_4.Margin = New System.Windows.Forms.Padding(4)
        Me.picCd_Im_0_4.Name = "picCd_Im_0_4"
        Me.picCd_Im_0_4.Size = New System.Drawing.Size(24, 18)
        Me.picCd_Im_0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCd_Im_0_4.TabIndex = 73
        Me.picCd_Im_0_4.TabStop = False
        Me.picCd_Im_0_4.Visible = False
        'ContextMenuStrip1
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ScreenToolStripMenuItem, Me.DisplayToolStripMenuItem, Me.PlayStyleToolStripMenuItem, Me.OptionToolStripMenuItem, Me.TimerToolStripMenuItem, Me.PlayerToolStripMenuItem, Me.ShotToolStripMenuItem, Me.AutoPlayToolStripMenuItem, Me.LevelToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(142, 268)
        'FileToolStripMenuItem
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Stage1ToolStripMenuItem, Me.Stage2ToolStripMenuItem, Me.Stage3ToolStripMenuItem, Me.Stage4ToolStripMenuItem, Me.Stage5ToolStripMenuItem, Me.StageAllToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(141, 24)
        Me.FileToolStripMenuItem.Text = "File"
        'Stage1ToolStripMenuItem
        Me.Stage1ToolStripMenuItem.CheckOnClick = True
        Me.Stage1ToolStripMenuItem.Name = "Stage1ToolStripMenuItem"
        Me.Stage1ToolStripMenuItem.Size = New System.Drawing.Size(152, 26)
        Me.Stage1ToolStripMenuItem.Text = "Stage 1"
        'Stage2ToolStripMenuItem
        Me.Stage2ToolStripMenuItem.CheckOnClick = True
        Me.Stage2ToolStripMenuItem.Name = "Stage2ToolStripMenuItem"
        Me.Stage2ToolStripMenuItem.Size = New System.Drawing.Size(152, 26)
        Me.Stage2ToolStripMenuItem.Text = "Stage 2"
        'Stage3ToolStripMenuItem
        Me.Stage3ToolStripMenuItem.CheckOnClick = True
        Me.Stage3ToolStripMenuItem.Name = "Stage3ToolStripMenuItem"
        Me.Stage3ToolStripMenuItem.Size = New System.Drawing.Size(152, 26)
        Me.Stage3ToolStripMenuItem.Text = "Stage 3"
        'Stage4ToolStripMenuItem
        Me.Stage4ToolStripMenuItem.CheckOnClick = True
        Me.Stage4ToolStripMenuItem.Name = "Stage4ToolStripMenuItem"
        Me.Stage4ToolStripMenuItem.Size = New System.Drawing.Size(152, 26)
        Me.Stage4ToolStripMenuItem.Text = "Stage 4"
        'Stage5ToolStripMenuItem
        Me.Stage5ToolStripMenuItem.CheckOnClick = True
        Me.Stage5ToolStripMenuItem.Name = "Stage5ToolStripMenuItem"
        Me.Stage5ToolStripMenuItem.Size = New System.Drawing.Size(152, 26)
        Me.Stage5ToolStripMenuItem.Text = "Stage 5"
        'StageAllToolStripMenuItem
        Me.StageAllToolStripMenuItem.CheckOnClick = True
        Me.StageAllToolStripMenuItem.Name = "StageAllToolStripMenuItem"
        Me.StageAllToolStripMenuItem.Size = New System.Drawing.Size(152, 26)
        Me.StageAllToolStripMenuItem.Text = "Stage All"
        'ExitToolStripMenuItem
        Me.ExitToolStripMenuItem.CheckOnClick = True
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(152, 26)
        Me.ExitToolStripMenuItem.Text = "Exit"
        'ScreenToolStripMenuItem
        Me.ScreenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Screen360480ToolStripMenuItem, Me.Screen480640ToolStripMenuItem, Me.Screen576768ToolStripMenuItem, Me.Screen8001067ToolStripMenuItem, Me.Screen480360ToolStripMenuItem, Me.Screen640480ToolStripMenuItem, Me.Screen800600ToolStripMenuItem, Me.Screen960720ToolStripMenuItem, Me.Screen1034776ToolStripMenuItem})
        Me.ScreenToolStripMenuItem.Name = "ScreenToolStripMenuItem"
        Me.ScreenToolStripMenuItem.Size = New System.Drawing.Size(141, 24)
        Me.ScreenToolStripMenuItem.Text = "Screen"
        'Screen360480ToolStripMenuItem
        Me.Screen360480ToolStripMenuItem.CheckOnClick = True
        Me.Screen360480ToolStripMenuItem.Name = "Screen360480ToolStripMenuItem"
        Me.Screen360480ToolStripMenuItem.Size = New System.Drawing.Size(210, 26)
        Me.Screen360480ToolStripMenuItem.Text = "Screen 360 * 480"
        'Screen480640ToolStripMenuItem
        Me.Screen480640ToolStripMenuItem.CheckOnClick = True
        Me.Screen480640ToolStripMenuItem.Name = "Screen480640ToolStripMenuItem"
        Me.Screen480640ToolStripMenuItem.Size = New System.Drawing.Size(210, 26)
        Me.Screen480640ToolStripMenuItem.Text = "Screen 480 * 640"
        'Screen576768ToolStripMenuItem
        Me.Screen576768ToolStripMenuItem.CheckOnClick = True
        Me.Screen576768ToolStripMenuItem.Name = "Screen576768ToolStripMenuItem"
        Me.Screen576768ToolStripMenuItem.Size = New System.Drawing.Size(210, 26)
        Me.Screen576768ToolStripMenuItem.Text = "Screen 576 * 768"
        'Screen8001067ToolStripMenuItem
        Me.Screen8001067ToolStripMenuItem.CheckOnClick = True
        Me.Screen8001067ToolStripMenuItem.Name = "Screen8001067ToolStripMenuItem"
        Me.Screen8001067ToolStripMenuItem.Size = New System.Drawing.Size(210, 26)
        Me.Screen8001067ToolStripMenuItem.Text = "Screen 800 * 1067"
        'Screen480360ToolStripMenuItem
        Me.Screen480360ToolStripMenuItem.CheckOnClick = True
        Me.Screen480360ToolStripMenuItem.Name = "Screen480360ToolStripMenuItem"
        Me.Screen480360ToolStripMenuItem.Size = New System.Drawing.Size(210, 26)
        Me.Screen480360ToolStripMenuItem.Text = "Screen 480 * 360"
        'Screen640480ToolStripMenuItem
        Me.Screen640480ToolStripMenuItem.CheckOnClick = True
        Me.Screen640480ToolStripMenuItem.Name = "Screen640480ToolStripMenuItem"
        Me.Screen640480ToolStripMenuItem.Size = New System.Drawing.Size(210, 26)
        Me.Screen640480ToolStripMenuItem.Text = "Screen 640 * 480"
        'Screen800600ToolStripMenuItem
        Me.Screen800600ToolStripMenuItem.CheckOnClick = True
        Me.Screen800600ToolStripMenuItem.Name = "Screen800600ToolStripMenuItem"
        Me.Screen800600ToolStripMenuItem.Size = New System.Drawing.Size(210, 26)
        Me.Screen800600ToolStripMenuItem.Text = "Screen 800 * 600"
        'Screen960720ToolStripMenuItem
        Me.Screen960720ToolStripMenuItem.CheckOnClick = True
        Me.Screen960720ToolStripMenuItem.Name = "Screen960720ToolStripMenuItem"
        Me.Screen960720ToolStripMenuItem.Size = New System.Drawing.Size(210, 26)
        Me.Screen960720ToolStripMenuItem.Text = "Screen 960 * 720"
        'Screen1034776ToolStripMenuItem
        Me.Screen1034776ToolStripMenuItem.CheckOnClick = True
        Me.Screen1034776ToolStripMenuItem.Name = "Screen1034776ToolStripMenuItem"
        Me.Screen1034776ToolStripMenuItem.Size = New System.Drawing.Size(210, 26)
        Me.Screen1034776ToolStripMenuItem.Text = "Screen 1034 * 776"
        'DisplayToolStripMenuItem
        Me.DisplayToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GageToolStripMenuItem, Me.BlendToolStripMenuItem, Me.DToolStripMenuItem})
        Me.DisplayToolStripMenuItem.Name = "DisplayToolStripMenuItem"
        Me.DisplayToolStripMenuItem.Size = New System.Drawing.Size(141, 24)
        Me.DisplayToolStripMenuItem.Text = "Display"
        'GageToolStripMenuItem
        Me.GageToolStripMenuItem.CheckOnClick = True
        Me.GageToolStripMenuItem.Name = "GageToolStripMenuItem"
        Me.GageToolStripMenuItem.Size = New System.Drawing.Size(130, 26)
        Me.GageToolStripMenuItem.Text = "Gage"
        'BlendToolStripMenuItem
        Me.BlendToolStripMenuItem.CheckOnClick = True
        Me.BlendToolStripMenuItem.Name = "BlendToolStripMenuItem"
        Me.BlendToolStripMenuItem.Size = New System.Drawing.Size(130, 26)
        Me.BlendToolStripMenuItem.Text = "Blend"
        'DToolStripMenuItem
        Me.DToolStripMenuItem.CheckOnClick = True
        Me.DToolStripMenuItem.Name = "DToolStripMenuItem"
        Me.DToolStripMenuItem.Size = New System.Drawing.Size(130, 26)
        Me.DToolStripMenuItem.Text = "2.1D"
        'PlayStyleToolStripMenuItem
        Me.PlayStyleToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LockMarkToolStripMenuItem, Me.LockLaserToolStripMenuItem, Me.SpeedUpToolStripMenuItem, Me.MutekiModeToolStripMenuItem, Me.MousePlayToolStripMenuItem})
        Me.PlayStyleToolStripMenuItem.Name = "PlayStyleToolStripMenuItem"
        Me.PlayStyleToolStripMenuItem.Size = New System.Drawing.Size(141, 24)
        Me.PlayStyleToolStripMenuItem.Text = "PlayStyle"
        'LockMarkToolStripMenuItem
        Me.LockMarkToolStripMenuItem.CheckOnClick = True
        Me.LockMarkToolStripMenuItem.Name = "LockMarkToolStripMenuItem"
        Me.LockMarkToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.LockMarkToolStripMenuItem.Text = "Lock Mark"
        'LockLaserToolStripMenuItem
        Me.LockLaserToolStripMenuItem.CheckOnClick = True
        Me.LockLaserToolStripMenuItem.Name = "LockLaserToolStripMenuItem"
        Me.LockLaserToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.LockLaserToolStripMenuItem.Text = "Lock Laser"
        'SpeedUpToolStripMenuItem
        Me.SpeedUpToolStripMenuItem.CheckOnClick = True
        Me.SpeedUpToolStripMenuItem.Name = "SpeedUpToolStripMenuItem"
        Me.SpeedUpToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.SpeedUpToolStripMenuItem.Text = "Speed Up"
        'MutekiModeToolStripMenuItem
        Me.MutekiModeToolStripMenuItem.CheckOnClick = True
        Me.MutekiModeToolStripMenuItem.Name = "MutekiModeToolStripMenuItem"
        Me.MutekiModeToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.MutekiModeToolStripMenuItem.Text = "Muteki Mode"
        'MousePlayToolStripMenuItem
        Me.MousePlayToolStripMenuItem.CheckOnClick = True
        Me.MousePlayToolStripMenuItem.Name = "MousePlayToolStripMenuItem"
        Me.MousePlayToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.MousePlayToolStripMenuItem.Text = "Mouse Play"
        'OptionToolStripMenuItem
        Me.OptionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BGMToolStripMenuItem, Me.ItemToolStripMenuItem, Me.EnemyBakuenToolStripMenuItem, Me.BladeCircleToolStripMenuItem, Me.Jiki1Tenmetu1ToolStripMenuItem})
        Me.OptionToolStripMenuItem.Name = "OptionToolStripMenuItem"
        Me.OptionToolStripMenuItem.Size = New System.Drawing.Size(141, 24)
        Me.OptionToolStripMenuItem.Text = "Option"
        'BGMToolStripMenuItem
        Me.BGMToolStripMenuItem.CheckOnClick = True
        Me.BGMToolStripMenuItem.Name = "BGMToolStripMenuItem"
        Me.BGMToolStripMenuItem.Size = New System.Drawing.Size(188, 26)
        Me.BGMToolStripMenuItem.Text = "BGM"
        'ItemToolStripMenuItem
        Me.ItemToolStripMenuItem.CheckOnClick = True
        Me.ItemToolStripMenuItem.Name = "ItemToolStripMenuItem"
        Me.ItemToolStripMenuItem.Size = New System.Drawing.Size(188, 26)
        Me.ItemToolStripMenuItem.Text = "Item"
        'EnemyBakuenToolStripMenuItem
        Me.EnemyBakuenToolStripMenuItem.CheckOnClick = True
        Me.EnemyBakuenToolStripMenuItem.Name = "EnemyBakuenToolStripMenuItem"
        Me.EnemyBakuenToolStripMenuItem.Size = New System.Drawing.Size(188, 26)
        Me.EnemyBakuenToolStripMenuItem.Text = "Enemy Bakuen"
        'BladeCircleToolStripMenuItem
        Me.BladeCircleToolStripMenuItem.CheckOnClick = True
        Me.BladeCircleToolStripMenuItem.Name = "BladeCircleToolStripMenuItem"
        Me.BladeCircleToolStripMenuItem.Size = New System.Drawing.Size(188, 26)
        Me.BladeCircleToolStripMenuItem.Text = "Blade Circle"
        'Jiki1Tenmetu1ToolStripMenuItem
        Me.Jiki1Tenmetu1ToolStripMenuItem.CheckOnClick = True
        Me.Jiki1Tenmetu1ToolStripMenuItem.Name = "Jiki1Tenmetu1ToolStripMenuItem"
        Me.Jiki1Tenmetu1ToolStripMenuItem.Size = New System.Drawing.Size(188, 26)
        Me.Jiki1Tenmetu1ToolStripMenuItem.Text = "Jiki1 Tenmetu1"
        'TimerToolStripMenuItem
        Me.TimerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Timer5ToolStripMenuItem, Me.Timer10ToolStripMenuItem, Me.Timer15ToolStripMenuItem, Me.Timer20ToolStripMenuItem, Me.Timer25ToolStripMenuItem, Me.Timer30ToolStripMenuItem, Me.Timer35ToolStripMenuItem, Me.Timer40ToolStripMenuItem, Me.Timer50ToolStripMenuItem, Me.Timer60ToolStripMenuItem, Me.Timer70ToolStripMenuItem})
        Me.TimerToolStripMenuItem.Name = "TimerToolStripMenuItem"
        Me.TimerToolStripMenuItem.Size = New System.Drawing.Size(141, 24)
        Me.TimerToolStripMenuItem.Text = "Timer"
        'Timer5ToolStripMenuItem
        Me.Timer5ToolStripMenuItem.CheckOnClick = True
        Me.Timer5ToolStripMenuItem.Name = "Timer5ToolStripMenuItem"
        Me.Timer5ToolStripMenuItem.Size = New System.Drawing.Size(150, 26)
        Me.Timer5ToolStripMenuItem.Text = "Timer 5"
        'Timer10ToolStripMenuItem
        Me.Timer10ToolStripMenuItem.CheckOnClick = True
        Me.Timer10ToolStripMenuItem.Name = "Timer10ToolStripMenuItem"
        Me.Timer10ToolStripMenuItem.Size = New System.Drawing.Size(150, 26)
        Me.Timer10ToolStripMenuItem.Text = "Timer 10"
        'Timer15ToolStripMenuItem
        Me.Timer15ToolStripMenuItem.CheckOnClick = True
        Me.Timer15ToolStripMenuItem.Name = "Timer15ToolStripMenuItem"
        Me.Timer15ToolStripMenuItem.Size = New System.Drawing.Size(150, 26)
        Me.Timer15ToolStripMenuItem.Text = "Timer 15"
        'Timer20ToolStripMenuItem
        Me.Timer20ToolStripMenuItem.CheckOnClick = True
        Me.Timer20ToolStripMenuItem.Name = "Timer20ToolStripMenuItem"
        Me.Timer20ToolStripMenuItem.Size = New System.Drawing.Size(150, 26)
        Me.Timer20ToolStripMenuItem.Text = "Timer 20"
        'Timer25ToolStripMenuItem
        Me.Timer25ToolStripMenuItem.CheckOnClick = True
        Me.Timer25ToolStripMenuItem.Name = "Timer25ToolStripMenuItem"
        Me.Timer25ToolStripMenuItem.Size = New System.Drawing.Size(150, 26)
        Me.Timer25ToolStripMenuItem.Text = "Timer 25"
        'Timer30ToolStripMenuItem
        Me.Timer30ToolStripMenuItem.CheckOnClick = True
        Me.Timer30ToolStripMenuItem.Name = "Timer30ToolStripMenuItem"
        Me.Timer30ToolStripMenuItem.Size = New System.Drawing.Size(150, 26)
        Me.Timer30ToolStripMenuItem.Text = "Timer 30"
        'Timer35ToolStripMenuItem
        Me.Timer35ToolStripMenuItem.CheckOnClick = True
        Me.Timer35ToolStripMenuItem.Name = "Timer35ToolStripMenuItem"
        Me.Timer35ToolStripMenuItem.Size = New System.Drawing.Size(150, 26)
        Me.Timer35ToolStripMenuItem.Text = "Timer 35"
        'Timer40ToolStripMenuItem
        Me.Timer40ToolStripMenuItem.CheckOnClick = True
        Me.Timer40ToolStripMenuItem.Name = "Timer40ToolStripMenuItem"
        Me.Timer40ToolStripMenuItem.Size = New System.Drawing.Size(150, 26)
        Me.Timer40ToolStripMenuItem.Text = "Timer 40"
        'Timer50ToolStripMenuItem
        Me.Timer50ToolStripMenuItem.CheckOnClick = True
        Me.Timer50ToolStripMenuItem.Name = "Timer50ToolStripMenuItem"
        Me.Timer50ToolStripMenuItem.Size = New System.Drawing.Size(150, 26)
        Me.Timer50ToolStripMenuItem.Text = "Timer 50"
        'Timer60ToolStripMenuItem
        Me.Timer60ToolStripMenuItem.CheckOnClick = True
        Me.Timer60ToolStripMenuItem.Name = "Timer60ToolStripMenuItem"
        Me.Timer60ToolStripMenuItem.Size = New System.Drawing.Size(150, 26)
        Me.Timer60ToolStripMenuItem.Text = "Timer 60"
        'Timer70ToolStripMenuItem
        Me.Timer70ToolStripMenuItem.CheckOnClick = True
        Me.Timer70ToolStripMenuItem.Name = "Timer70ToolStripMenuItem"
        Me.Timer70ToolStripMenuItem.Size = New System.Drawing.Size(150, 26)
        Me.Timer70ToolStripMenuItem.Text = "Timer 70"
        'PlayerToolStripMenuItem
        Me.PlayerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JikiSuu1ToolStripMenuItem, Me.JikiSuu2ToolStripMenuItem, Me.JikiSuu3ToolStripMenuItem, Me.JIkiSuu4ToolStripMenuItem, Me.JikiSuu5ToolStripMenuItem, Me.JikiSuu10ToolStripMenuItem, Me.JikiSuu20ToolStripMenuItem, Me.JikiSuu30ToolStripMenuItem, Me.JikiSuu40ToolStripMenuItem, Me.JikiSuu50ToolStripMenuItem, Me.JikiSuu100ToolStripMenuItem, Me.JikiSuu1000ToolStripMenuItem, Me.JikiSuu5000ToolStripMenuItem, Me.JikiSuu50000ToolStripMenuItem})
        Me.PlayerToolStripMenuItem.Name = "PlayerToolStripMenuItem"
        Me.PlayerToolStripMenuItem.Size = New System.Drawing.Size(141, 24)
        Me.PlayerToolStripMenuItem.Text = "Player"
        'JikiSuu1ToolStripMenuItem
        Me.JikiSuu1ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu1ToolStripMenuItem.Name = "JikiSuu1ToolStripMenuItem"
        Me.JikiSuu1ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu1ToolStripMenuItem.Text = "Jiki Suu 1"
        'JikiSuu2ToolStripMenuItem
        Me.JikiSuu2ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu2ToolStripMenuItem.Name = "JikiSuu2ToolStripMenuItem"
        Me.JikiSuu2ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu2ToolStripMenuItem.Text = "Jiki Suu 2"
        'JikiSuu3ToolStripMenuItem
        Me.JikiSuu3ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu3ToolStripMenuItem.Name = "JikiSuu3ToolStripMenuItem"
        Me.JikiSuu3ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu3ToolStripMenuItem.Text = "Jiki Suu 3"
        'JIkiSuu4ToolStripMenuItem
        Me.JIkiSuu4ToolStripMenuItem.CheckOnClick = True
        Me.JIkiSuu4ToolStripMenuItem.Name = "JIkiSuu4ToolStripMenuItem"
        Me.JIkiSuu4ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JIkiSuu4ToolStripMenuItem.Text = "JIki Suu 4"
        'JikiSuu5ToolStripMenuItem
        Me.JikiSuu5ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu5ToolStripMenuItem.Name = "JikiSuu5ToolStripMenuItem"
        Me.JikiSuu5ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu5ToolStripMenuItem.Text = "Jiki Suu 5"
        'JikiSuu10ToolStripMenuItem
        Me.JikiSuu10ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu10ToolStripMenuItem.Name = "JikiSuu10ToolStripMenuItem"
        Me.JikiSuu10ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu10ToolStripMenuItem.Text = "Jiki Suu 10"
        'JikiSuu20ToolStripMenuItem
        Me.JikiSuu20ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu20ToolStripMenuItem.Name = "JikiSuu20ToolStripMenuItem"
        Me.JikiSuu20ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu20ToolStripMenuItem.Text = "Jiki Suu 20"
        'JikiSuu30ToolStripMenuItem
        Me.JikiSuu30ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu30ToolStripMenuItem.Name = "JikiSuu30ToolStripMenuItem"
        Me.JikiSuu30ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu30ToolStripMenuItem.Text = "Jiki Suu 30"
        'JikiSuu40ToolStripMenuItem
        Me.JikiSuu40ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu40ToolStripMenuItem.Name = "JikiSuu40ToolStripMenuItem"
        Me.JikiSuu40ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu40ToolStripMenuItem.Text = "Jiki Suu 40"
        'JikiSuu50ToolStripMenuItem
        Me.JikiSuu50ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu50ToolStripMenuItem.Name = "JikiSuu50ToolStripMenuItem"
        Me.JikiSuu50ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu50ToolStripMenuItem.Text = "Jiki Suu 50"
        'JikiSuu100ToolStripMenuItem
        Me.JikiSuu100ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu100ToolStripMenuItem.Name = "JikiSuu100ToolStripMenuItem"
        Me.JikiSuu100ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu100ToolStripMenuItem.Text = "Jiki Suu 100"
        'JikiSuu1000ToolStripMenuItem
        Me.JikiSuu1000ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu1000ToolStripMenuItem.Name = "JikiSuu1000ToolStripMenuItem"
        Me.JikiSuu1000ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu1000ToolStripMenuItem.Text = "Jiki Suu 1000"
        'JikiSuu5000ToolStripMenuItem
        Me.JikiSuu5000ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu5000ToolStripMenuItem.Name = "JikiSuu5000ToolStripMenuItem"
        Me.JikiSuu5000ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu5000ToolStripMenuItem.Text = "Jiki Suu 5000"
        'JikiSuu50000ToolStripMenuItem
        Me.JikiSuu50000ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu50000ToolStripMenuItem.Name = "JikiSuu50000ToolStripMenuItem"
        Me.JikiSuu50000ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu50000ToolStripMenuItem.Text = "Jiki Suu 50000"
        'ShotToolStripMenuItem
        Me.ShotToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NormalShot1ToolStripMenuItem, Me.NormalShot2ToolStripMenuItem, Me.PowerShotToolStripMenuItem, Me.FrontBackShotToolStripMenuItem, Me.WaveShotToolStripMenuItem, Me.BomShotToolStripMenuItem})
        Me.ShotToolStripMenuItem.Name = "ShotToolStripMenuItem"
        Me.ShotToolStripMenuItem.Size = New System.Drawing.Size(141, 24)
        Me.ShotToolStripMenuItem.Text = "Shot"
        'NormalShot1ToolStripMenuItem
        Me.NormalShot1ToolStripMenuItem.CheckOnClick = True
        Me.NormalShot1ToolStripMenuItem.Name = "NormalShot1ToolStripMenuItem"
        Me.NormalShot1ToolStripMenuItem.Size = New System.Drawing.Size(194, 26)
        Me.NormalShot1ToolStripMenuItem.Text = "Normal Shot 1"
        'NormalShot2ToolStripMenuItem
        Me.NormalShot2ToolStripMenuItem.CheckOnClick = True
        Me.NormalShot2ToolStripMenuItem.Name = "NormalShot2ToolStripMenuItem"
        Me.NormalShot2ToolStripMenuItem.Size = New System.Drawing.Size(194, 26)
        Me.NormalShot2ToolStripMenuItem.Text = "Normal Shot 2"
        'PowerShotToolStripMenuItem
        Me.PowerShotToolStripMenuItem.CheckOnClick = True
        Me.PowerShotToolStripMenuItem.Name = "PowerShotToolStripMenuItem"
        Me.PowerShotToolStripMenuItem.Size = New System.Drawing.Size(194, 26)
        Me.PowerShotToolStripMenuItem.Text = "Power Shot"
        'FrontBackShotToolStripMenuItem
        Me.FrontBackShotToolStripMenuItem.CheckOnClick = True
        Me.FrontBackShotToolStripMenuItem.Name = "FrontBackShotToolStripMenuItem"
        Me.FrontBackShotToolStripMenuItem.Size = New System.Drawing.Size(194, 26)
        Me.FrontBackShotToolStripMenuItem.Text = "Front Back Shot"
        'WaveShotToolStripMenuItem
        Me.WaveShotToolStripMenuItem.CheckOnClick = True
        Me.WaveShotToolStripMenuItem.Name = "WaveShotToolStripMenuItem"
        Me.WaveShotToolStripMenuItem.Size = New System.Drawing.Size(194, 26)
        Me.WaveShotToolStripMenuItem.Text = "Wave Shot"
        'BomShotToolStripMenuItem
        Me.BomShotToolStripMenuItem.CheckOnClick = True
        Me.BomShotToolStripMenuItem.Name = "BomShotToolStripMenuItem"
        Me.BomShotToolStripMenuItem.Size = New System.Drawing.Size(194, 26)
        Me.BomShotToolStripMenuItem.Text = "Bom Shot"
        'AutoPlayToolStripMenuItem
        Me.AutoPlayToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AutoPlay1ToolStripMenuItem, Me.AutoPlay2ToolStripMenuItem, Me.AutoPlay3ToolStripMenuItem, Me.AutoPlayOffToolStripMenuItem, Me.ReplayMemoToolStripMenuItem, Me.ReplayStartToolStripMenuItem})
        Me.AutoPlayToolStripMenuItem.Name = "AutoPlayToolStripMenuItem"
        Me.AutoPlayToolStripMenuItem.Size = New System.Drawing.Size(141, 24)
        Me.AutoPlayToolStripMenuItem.Text = "Auto Play"
        'AutoPlay1ToolStripMenuItem
        Me.AutoPlay1ToolStripMenuItem.CheckOnClick = True
        Me.AutoPlay1ToolStripMenuItem.Name = "AutoPlay1ToolStripMenuItem"
        Me.AutoPlay1ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.AutoPlay1ToolStripMenuItem.Text = "Auto Play 1"
        'AutoPlay2ToolStripMenuItem
        Me.AutoPlay2ToolStripMenuItem.CheckOnClick = True
        Me.AutoPlay2ToolStripMenuItem.Name = "AutoPlay2ToolStripMenuItem"
        Me.AutoPlay2ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.AutoPlay2ToolStripMenuItem.Text = "Auto Play 2"
        'AutoPlay3ToolStripMenuItem
        Me.AutoPlay3ToolStripMenuItem.CheckOnClick = True
        Me.AutoPlay3ToolStripMenuItem.Name = "AutoPlay3ToolStripMenuItem"
        Me.AutoPlay3ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.AutoPlay3ToolStripMenuItem.Text = "Auto Play 3"
        'AutoPlayOffToolStripMenuItem
        Me.AutoPlayOffToolStripMenuItem.CheckOnClick = True
        Me.AutoPlayOffToolStripMenuItem.Name = "AutoPlayOffToolStripMenuItem"
        Me.AutoPlayOffToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.AutoPlayOffToolStripMenuItem.Text = "Auto Play Off"
        'ReplayMemoToolStripMenuItem
        Me.ReplayMemoToolStripMenuItem.CheckOnClick = True
        Me.ReplayMemoToolStripMenuItem.Name = "ReplayMemoToolStripMenuItem"
        Me.ReplayMemoToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.ReplayMemoToolStripMenuItem.Text = "Replay Memo"
        'ReplayStartToolStripMenuItem
        Me.ReplayStartToolStripMenuItem.CheckOnClick = True
        Me.ReplayStartToolStripMenuItem.Name = "ReplayStartToolStripMenuItem"
        Me.ReplayStartToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.ReplayStartToolStripMenuItem.Text = "Replay Start"
        'LevelToolStripMenuItem
        Me.LevelToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AlphaBlendLevelToolStripMenuItem, Me.BackSpeedLevelToolStripMenuItem, Me.BackObjectLevelToolStripMenuItem, Me.JikiSpeedLevelToolStripMenuItem, Me.GameLevelToolStripMenuItem})
        Me.LevelToolStripMenuItem.Name = "LevelToolStripMenuItem"
        Me.LevelToolStripMenuItem.Size = New System.Drawing.Size(141, 24)
        Me.LevelToolStripMenuItem.Text = "Level"
        'AlphaBlendLevelToolStripMenuItem
        Me.AlphaBlendLevelToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BlendLevel0ToolStripMenuItem, Me.BlendLevel1ToolStripMenuItem, Me.BlendLevel2ToolStripMenuItem, Me.BlendLevel3ToolStripMenuItem})
        Me.AlphaBlendLevelToolStripMenuItem.Name = "AlphaBlendLevelToolStripMenuItem"
        Me.AlphaBlendLevelToolStripMenuItem.Size = New System.Drawing.Size(211, 26)
        Me.AlphaBlendLevelToolStripMenuItem.Text = "Alpha Blend Level"
        'BlendLevel0ToolStripMenuItem
        Me.BlendLevel0ToolStripMenuItem.CheckOnClick = True
        Me.BlendLevel0ToolStripMenuItem.Name = "BlendLevel0ToolStripMenuItem"
        Me.BlendLevel0ToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.BlendLevel0ToolStripMenuItem.Text = "Blend Level 0"
        'BlendLevel1ToolStripMenuItem
        Me.BlendLevel1ToolStripMenuItem.CheckOnClick = True
        Me.BlendLevel1ToolStripMenuItem.Name = "BlendLevel1ToolStripMenuItem"
        Me.BlendLevel1ToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.BlendLevel1ToolStripMenuItem.Text = "Blend Level 1"
        'BlendLevel2ToolStripMenuItem
        Me.BlendLevel2ToolStripMenuItem.CheckOnClick = True
        Me.BlendLevel2ToolStripMenuItem.Name = "BlendLevel2ToolStripMenuItem"
        Me.BlendLevel2ToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.BlendLevel2ToolStripMenuItem.Text = "Blend Level 2"
        'BlendLevel3ToolStripMenuItem
        Me.BlendLevel3ToolStripMenuItem.CheckOnClick = True
        Me.BlendLevel3ToolStripMenuItem.Name = "BlendLevel3ToolStripMenuItem"
        Me.BlendLevel3ToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.BlendLevel3ToolStripMenuItem.Text = "Blend Level 3"
        'BackSpeedLevelToolStripMenuItem
        Me.BackSpeedLevelToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BackSpeedLevel0ToolStripMenuItem, Me.BackSpeedLevel1ToolStripMenuItem, Me.BackSpeedLevel2ToolStripMenuItem, Me.BackSpeedLevel3ToolStripMenuItem, Me.BackSpeedLevel4ToolStripMenuItem, Me.BackSpeedLevel5ToolStripMenuItem, Me.BackSpeedLevel6ToolStripMenuItem, Me.BackSpeedLevel7ToolStripMenuItem, Me.BackSpeedLevel8ToolStripMenuItem})
        Me.BackSpeedLevelToolStripMenuItem.Name = "BackSpeedLevelToolStripMenuItem"
        Me.BackSpeedLevelToolStripMenuItem.Size = New System.Drawing.Size(211, 26)
        Me.BackSpeedLevelToolStripMenuItem.Text = "Back Speed Level"
        'BackSpeedLevel0ToolStripMenuItem
        Me.BackSpeedLevel0ToolStripMenuItem.CheckOnClick = True
        Me.BackSpeedLevel0ToolStripMenuItem.Name = "BackSpeedLevel0ToolStripMenuItem"
        Me.BackSpeedLevel0ToolStripMenuItem.Size = New System.Drawing.Size(219, 26)
        Me.BackSpeedLevel0ToolStripMenuItem.Text = "Back Speed Level 0"
        'BackSpeedLevel1ToolStripMenuItem
        Me.BackSpeedLevel1ToolStripMenuItem.CheckOnClick = True
        Me.BackSpeedLevel1ToolStripMenuItem.Name = "BackSpeedLevel1ToolStripMenuItem"
        Me.BackSpeedLevel1ToolStripMenuItem.Size = New System.Drawing.Size(219, 26)
        Me.BackSpeedLevel1ToolStripMenuItem.Text = "Back Speed Level 1"
        'BackSpeedLevel2ToolStripMenuItem
        Me.BackSpeedLevel2ToolStripMenuItem.CheckOnClick = True
        Me.BackSpeedLevel2ToolStripMenuItem.Name = "BackSpeedLevel2ToolStripMenuItem"
        Me.BackSpeedLevel2ToolStripMenuItem.Size = New System.Drawing.Size(219, 26)
        Me.BackSpeedLevel2ToolStripMenuItem.Text = "Back Speed Level 2"
        'BackSpeedLevel3ToolStripMenuItem
        Me.BackSpeedLevel3ToolStripMenuItem.CheckOnClick = True
        Me.BackSpeedLevel3ToolStripMenuItem.Name = "BackSpeedLevel3ToolStripMenuItem"
        Me.BackSpeedLevel3ToolStripMenuItem.Size = New System.Drawing.Size(219, 26)
        Me.BackSpeedLevel3ToolStripMenuItem.Text = "Back Speed Level 3"
        'BackSpeedLevel4ToolStripMenuItem
        Me.BackSpeedLevel4ToolStripMenuItem.CheckOnClick = True
        Me.BackSpeedLevel4ToolStripMenuItem.Name = "BackSpeedLevel4ToolStripMenuItem"
        Me.BackSpeedLevel4ToolStripMenuItem.Size = New System.Drawing.Size(219, 26)
        Me.BackSpeedLevel4ToolStripMenuItem.Text = "Back Speed Level 4"
        'BackSpeedLevel5ToolStripMenuItem
        Me.BackSpeedLevel5ToolStripMenuItem.CheckOnClick = True
        Me.BackSpeedLevel5ToolStripMenuItem.Name = "BackSpeedLevel5ToolStripMenuItem"
        Me.BackSpeedLevel5ToolStripMenuItem.Size = New System.Drawing.Size(219, 26)
        Me.BackSpeedLevel5ToolStripMenuItem.Text = "Back Speed Level 5"
        'BackSpeedLevel6ToolStripMenuItem
        Me.BackSpeedLevel6ToolStripMenuItem.CheckOnClick = True
        Me.BackSpeedLevel6ToolStripMenuItem.Name = "BackSpeedLevel6ToolStripMenuItem"
        Me.BackSpeedLevel6ToolStripMenuItem.Size = New System.Drawing.Size(219, 26)
        Me.BackSpeedLevel6ToolStripMenuItem.Text = "Back Speed Level 6"
        'BackSpeedLevel7ToolStripMenuItem
        Me.BackSpeedLevel7ToolStripMenuItem.CheckOnClick = True
        Me.BackSpeedLevel7ToolStripMenuItem.Name = "BackSpeedLevel7ToolStripMenuItem"
        Me.BackSpeedLevel7ToolStripMenuItem.Size = New System.Drawing.Size(219, 26)
        Me.BackSpeedLevel7ToolStripMenuItem.Text = "Back Speed Level 7"
        'BackSpeedLevel8ToolStripMenuItem
        Me.BackSpeedLevel8ToolStripMenuItem.CheckOnClick = True
        Me.BackSpeedLevel8ToolStripMenuItem.Name = "BackSpeedLevel8ToolStripMenuItem"
        Me.BackSpeedLevel8ToolStripMenuItem.Size = New System.Drawing.Size(219, 26)
        Me.BackSpeedLevel8ToolStripMenuItem.Text = "Back Speed Level 8"
        'BackObjectLevelToolStripMenuItem
        Me.BackObjectLevelToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BackObjectLevel0ToolStripMenuItem, Me.BackObjectLevel1ToolStripMenuItem, Me.BackObjectLevel2ToolStripMenuItem})
        Me.BackObjectLevelToolStripMenuItem.Name = "BackObjectLevelToolStripMenuItem"
        Me.BackObjectLevelToolStripMenuItem.Size = New System.Drawing.Size(211, 26)
        Me.BackObjectLevelToolStripMenuItem.Text = "Back Object Level"
        'BackObjectLevel0ToolStripMenuItem
        Me.BackObjectLevel0ToolStripMenuItem.CheckOnClick = True
        Me.BackObjectLevel0ToolStripMenuItem.Name = "BackObjectLevel0ToolStripMenuItem"
        Me.BackObjectLevel0ToolStripMenuItem.Size = New System.Drawing.Size(223, 26)
        Me.BackObjectLevel0ToolStripMenuItem.Text = "Back Object Level 0"
        'BackObjectLevel1ToolStripMenuItem
        Me.BackObjectLevel1ToolStripMenuItem.CheckOnClick = True
        Me.BackObjectLevel1ToolStripMenuItem.Name = "BackObjectLevel1ToolStripMenuItem"
        Me.BackObjectLevel1ToolStripMenuItem.Size = New System.Drawing.Size(223, 26)
        Me.BackObjectLevel1ToolStripMenuItem.Text = "Back Object Level 1"
        'BackObjectLevel2ToolStripMenuItem
        Me.BackObjectLevel2ToolStripMenuItem.CheckOnClick = True
        Me.BackObjectLevel2ToolStripMenuItem.Name = "BackObjectLevel2ToolStripMenuItem"
        Me.BackObjectLevel2ToolStripMenuItem.Size = New System.Drawing.Size(223, 26)
        Me.BackObjectLevel2ToolStripMenuItem.Text = "Back_Object Level 2"
        'JikiSpeedLevelToolStripMenuItem
        Me.JikiSpeedLevelToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JikiSpeedLevel0ToolStripMenuItem, Me.JikiSpeedLevel1ToolStripMenuItem, Me.JikiSpeedLevel2ToolStripMenuItem, Me.JikiSpeedLevel3ToolStripMenuItem, Me.JikiSpeedLevel4ToolStripMenuItem, Me.JikiSpeedLevel5ToolStripMenuItem, Me.JikiSpeedLevel6ToolStripMenuItem, Me.JikiSpeedLevel7ToolStripMenuItem, Me.JikiSpeedLevel8ToolStripMenuItem})
        Me.JikiSpeedLevelToolStripMenuItem.Name = "JikiSpeedLevelToolStripMenuItem"
        Me.JikiSpeedLevelToolStripMenuItem.Size = New System.Drawing.Size(211, 26)
        Me.JikiSpeedLevelToolStripMenuItem.Text = "Jiki Speed Level"
        'JikiSpeedLevel0ToolStripMenuItem
        Me.JikiSpeedLevel0ToolStripMenuItem.CheckOnClick = True
        Me.JikiSpeedLevel0ToolStripMenuItem.Name = "JikiSpeedLevel0ToolStripMenuItem"
        Me.JikiSpeedLevel0ToolStripMenuItem.Size = New System.Drawing.Size(208, 26)
        Me.JikiSpeedLevel0ToolStripMenuItem.Text = "Jiki Speed Level 0"
        'JikiSpeedLevel1ToolStripMenuItem
        Me.JikiSpeedLevel1ToolStripMenuItem.CheckOnClick = True
        Me.JikiSpeedLevel1ToolStripMenuItem.Name = "JikiSpeedLevel1ToolStripMenuItem"
        Me.JikiSpeedLevel1ToolStripMenuItem.Size = New System.Drawing.Size(208, 26)
        Me.JikiSpeedLevel1ToolStripMenuItem.Text = "Jiki Speed Level 1"
        'JikiSpeedLevel2ToolStripMenuItem
        Me.JikiSpeedLevel2ToolStripMenuItem.CheckOnClick = True
        Me.JikiSpeedLevel2ToolStripMenuItem.Name = "JikiSpeedLevel2ToolStripMenuItem"
        Me.JikiSpeedLevel2ToolStripMenuItem.Size = New System.Drawing.Size(208, 26)
        Me.JikiSpeedLevel2ToolStripMenuItem.Text = "Jiki Speed Level 2"
        'JikiSpeedLevel3ToolStripMenuItem
        Me.JikiSpeedLevel3ToolStripMenuItem.CheckOnClick = True
        Me.JikiSpeedLevel3ToolStripMenuItem.Name = "JikiSpeedLevel3ToolStripMenuItem"
        Me.JikiSpeedLevel3ToolStripMenuItem.Size = New System.Drawing.Size(208, 26)
        Me.JikiSpeedLevel3ToolStripMenuItem.Text = "Jiki Speed Level 3"
        'JikiSpeedLevel4ToolStripMenuItem
        Me.JikiSpeedLevel4ToolStripMenuItem.CheckOnClick = True
        Me.JikiSpeedLevel4ToolStripMenuItem.Name = "JikiSpeedLevel4ToolStripMenuItem"
        Me.JikiSpeedLevel4ToolStripMenuItem.Size = New System.Drawing.Size(208, 26)
        Me.JikiSpeedLevel4ToolStripMenuItem.Text = "Jiki Speed Level 4"
        'JikiSpeedLevel5ToolStripMenuItem
        Me.JikiSpeedLevel5ToolStripMenuItem.CheckOnClick = True
        Me.JikiSpeedLevel5ToolStripMenuItem.Name = "JikiSpeedLevel5ToolStripMenuItem"
        Me.JikiSpeedLevel5ToolStripMenuItem.Size = New System.Drawing.Size(208, 26)
        Me.JikiSpeedLevel5ToolStripMenuItem.Text = "Jiki Speed Level 5"
        'JikiSpeedLevel6ToolStripMenuItem
        Me.JikiSpeedLevel6ToolStripMenuItem.CheckOnClick = True
        Me.JikiSpeedLevel6ToolStripMenuItem.Name = "JikiSpeedLevel6ToolStripMenuItem"
        Me.JikiSpeedLevel6ToolStripMenuItem.Size = New System.Drawing.Size(208, 26)
        Me.JikiSpeedLevel6ToolStripMenuItem.Text = "Jiki Speed Level 6"
        'JikiSpeedLevel7ToolStripMenuItem
        Me.JikiSpeedLevel7ToolStripMenuItem.CheckOnClick = True
        Me.JikiSpeedLevel7ToolStripMenuItem.Name = "JikiSpeedLevel7ToolStripMenuItem"
        Me.JikiSpeedLevel7ToolStripMenuItem.Size = New System.Drawing.Size(208, 26)
        Me.JikiSpeedLevel7ToolStripMenuItem.Text = "Jiki Speed Level 7"
        'JikiSpeedLevel8ToolStripMenuItem
        Me.JikiSpeedLevel8ToolStripMenuItem.CheckOnClick = True
        Me.JikiSpeedLevel8ToolStripMenuItem.Name = "JikiSpeedLevel8ToolStripMenuItem"
        Me.JikiSpeedLevel8ToolStripMenuItem.Size = New System.Drawing.Size(208, 26)
        Me.JikiSpeedLevel8ToolStripMenuItem.Text = "Jiki Speed Level 8"
        'GameLevelToolStripMenuItem
        Me.GameLevelToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VeryEasyToolStripMenuItem, Me.EasyToolStripMenuItem})
        Me.GameLevelToolStripMenuItem.Name = "GameLevelToolStripMenuItem"
        Me.GameLevelToolStripMenuItem.Size = New System.Drawing.Size(211, 26)
        Me.GameLevelToolStripMenuItem.Text = "Game Level"
        'VeryEasyToolStripMenuItem
        Me.VeryEasyToolStripMenuItem.CheckOnClick = True
        Me.VeryEasyToolStripMenuItem.Name = "VeryEasyToolStripMenuItem"
        Me.VeryEasyToolStripMenuItem.Size = New System.Drawing.Size(153, 26)
        Me.VeryEasyToolStripMenuItem.Text = "Very Easy"
        'EasyToolStripMenuItem
        Me.EasyToolStripMenuItem.CheckOnClick = True
        Me.EasyToolStripMenuItem.Name = "EasyToolStripMenuItem"
        Me.EasyToolStripMenuItem.Size = New System.Drawing.Size(153, 26)
        Me.EasyToolStripMenuItem.Text = "Easy"
        'AboutToolStripMenuItem
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Version1ToolStripMenuItem, Me.TextDocument1ToolStripMenuItem})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(141, 24)
        Me.AboutToolStripMenuItem.Text = "About"
        'Version1ToolStripMenuItem
        Me.Version1ToolStripMenuItem.Name = "Version1ToolStripMenuItem"
        Me.Version1ToolStripMenuItem.Size = New System.Drawing.Size(195, 26)
        Me.Version1ToolStripMenuItem.Text = "Version1"
        'TextDocument1ToolStripMenuItem
        Me.TextDocument1ToolStripMenuItem.Name = "TextDocument1ToolStripMenuItem"
        Me.TextDocument1ToolStripMenuItem.Size = New System.Drawing.Size(195, 26)
        Me.TextDocument1ToolStripMenuItem.Text = "TextDocument1"
        'picJiki1_1_t1_1
        Me.picJiki1_1_t1_1.Location = New System.Drawing.Point(92, 136)
        Me.picJiki1_1_t1_1.Margin = New System.Windows.Forms.Padding(4)
        Me.picJiki1_1_t1_1.Name = "picJiki1_1_t1_1"
        Me.picJiki1_1_t1_1.Size = New System.Drawing.Size(25, 18)
        Me.picJiki1_1_t1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1_t1_1.TabIndex = 74
        Me.picJiki1_1_t1_1.TabStop = False
        Me.picJiki1_1_t1_1.Visible = False
        'picZbak5bb
        Me.picZbak5bb.Location = New System.Drawing.Point(125, 136)
        Me.picZbak5bb.Margin = New System.Windows.Forms.Padding(4)
        Me.picZbak5bb.Name = "picZbak5bb"
        Me.picZbak5bb.Size = New System.Drawing.Size(24, 18)
        Me.picZbak5bb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picZbak5bb.TabIndex = 75
        Me.picZbak5bb.TabStop = False
        Me.picZbak5bb.Visible = False
        'picEndText0_1
        Me.picEndText0_1.Location = New System.Drawing.Point(157, 136)
        Me.picEndText0_1.Margin = New System.Windows.Forms.Padding(4)
        Me.picEndText0_1.Name = "picEndText0_1"
        Me.picEndText0_1.Size = New System.Drawing.Size(24, 18)
        Me.picEndText0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEndText0_1.TabIndex = 76
        Me.picEndText0_1.TabStop = False
        Me.picEndText0_1.Visible = False
        'picEndText0_2
        Me.picEndText0_2.Location = New System.Drawing.Point(189, 136)
        Me.picEndText0_2.Margin = New System.Windows.Forms.Padding(4)
        Me.picEndText0_2.Name = "picEndText0_2"
        Me.picEndText0_2.Size = New System.Drawing.Size(23, 18)
        Me.picEndText0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEndText0_2.TabIndex = 77
        Me.picEndText0_2.TabStop = False
        Me.picEndText0_2.Visible = False
        'picEndText0_3
        Me.picEndText0_3.Location = New System.Drawing.Point(220, 136)
        Me.picEndText0_3.Margin = New System.Windows.Forms.Padding(4)
        Me.picEndText0_3.Name = "picEndText0_3"
        Me.picEndText0_3.Size = New System.Drawing.Size(24, 18)
        Me.picEndText0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEndText0_3.TabIndex = 78
        Me.picEndText0_3.TabStop = False
        Me.picEndText0_3.Visible = False
        'Form1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 600)
        Me.Controls.Add(Me.picEndText0_3)
        Me.Controls.Add(Me.picEndText0_2)
        Me.Controls.Add(Me.picEndText0_1)
        Me.Controls.Add(Me.picZbak5bb)
        Me.Controls.Add(Me.picJiki1_1_t1_1)
        Me.Controls.Add(Me.picCd_Im_0_4)
        Me.Controls.Add(Me.picCd_Im_0_3)
        Me.Controls.Add(Me.picCd_Im_0_2)
        Me.Controls.Add(Me.picCd_Im_0_1)
        Me.Controls.Add(Me.picLayerImage1_1)
        Me.Controls.Add(Me.picNextStage1_2)
        Me.Controls.Add(Me.picNextStage1_1)
        Me.Controls.Add(Me.picGameOver1_1)
        Me.Controls.Add(Me.picGameClear1_1)
        Me.Controls.Add(Me.picWarning1_1)
        Me.Controls.Add(Me.picGameStart1_1)
        Me.Controls.Add(Me.picSflh1_2g)
        Me.Controls.Add(Me.picSflh1_1g)
        Me.Controls.Add(Me.picSflh1_0g)
        Me.Controls.Add(Me.picFlhst1_2g)
        Me.Controls.Add(Me.picTeki2_0_15)
        Me.Controls.Add(Me.picTeki1_0_12)
        Me.Controls.Add(Me.picRanking0_1)
        Me.Controls.Add(Me.picKiti0_0_0)
        Me.Controls.Add(Me.picKiroku0_1)
        Me.Controls.Add(Me.picZsBon_h14)
        Me.Controls.Add(Me.picZsBon_h13)
        Me.Controls.Add(Me.picJiki1_1_Kou1_1_1)
        Me.Controls.Add(Me.picItem1_1)
        Me.Controls.Add(Me.picVal15)
        Me.Controls.Add(Me.picTeki2_0_14)
        Me.Controls.Add(Me.picTeki2_0_13)
        Me.Controls.Add(Me.picMyshot1yg_h)
        Me.Controls.Add(Me.picMyshot1ygg_l)
        Me.Controls.Add(Me.picMyshot1ygg)
        Me.Controls.Add(Me.picTeki2_0_12)
        Me.Controls.Add(Me.picTeki1_0_11)
        Me.Controls.Add(Me.picTeki2_0_11)
        Me.Controls.Add(Me.picLockMk1_1)
        Me.Controls.Add(Me.picMyshot1ygr_s)
        Me.Controls.Add(Me.picMyshot1ygb)
        Me.Controls.Add(Me.picMyshot1ygy)
        Me.Controls.Add(Me.picJ_L_1_3)
        Me.Controls.Add(Me.picJ_L_1_2)
        Me.Controls.Add(Me.picJ_L_1_1)
        Me.Controls.Add(Me.picTeki1_0_9)
        Me.Controls.Add(Me.picTeki1_0_8o)
        Me.Controls.Add(Me.picTeki1_0_8)
        Me.Controls.Add(Me.picTeki1_0_7)
        Me.Controls.Add(Me.picTeki1_0_6)
        Me.Controls.Add(Me.picZbak5b)
        Me.Controls.Add(Me.picTeki1_0_10)
        Me.Controls.Add(Me.picTeki1_0_5)
        Me.Controls.Add(Me.picTeki1_0_4)
        Me.Controls.Add(Me.picTeki1_0_2)
        Me.Controls.Add(Me.picTeki1_0_3)
        Me.Controls.Add(Me.picTeki1_0_1)
        Me.Controls.Add(Me.picFbom1_1)
        Me.Controls.Add(Me.picSflhv1_2)
        Me.Controls.Add(Me.picSflhv1_1)
        Me.Controls.Add(Me.picFlhst2_2)
        Me.Controls.Add(Me.picFlw1_2)
        Me.Controls.Add(Me.picFlw1_1)
        Me.Controls.Add(Me.picFlw1_0)
        Me.Controls.Add(Me.picFlhst1_2)
        Me.Controls.Add(Me.picSflh1_2)
        Me.Controls.Add(Me.picSflh1_1)
        Me.Controls.Add(Me.picSflh1_0)
        Me.Controls.Add(Me.picJiki1_1)
        Me.Controls.Add(Me.picMyshot1yg)
        Me.Controls.Add(Me.picBack0_0_1)
        Me.Controls.Add(Me.picBack4_0_1)
        Me.Controls.Add(Me.picBack3_0_1)
        Me.Controls.Add(Me.picBack2_0_0)
        Me.Controls.Add(Me.picBack1_0_0)
        Me.Controls.Add(Me.picBack0_0_0)
        Me.Controls.Add(Me.picTitle02)
        Me.Controls.Add(Me.picTitle01)
        Me.Controls.Add(Me.PicOnScreen1)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LAYER RAY SF MECHANIC SHOOTING GAME VB2022 FENNEFEN GAME WORLD"
        CType(Me.PicOnScreen1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTitle01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTitle02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_0_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack1_0_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack2_0_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack3_0_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack4_0_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_0_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1yg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSflh1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSflh1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSflh1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFlhst1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFlw1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFlw1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFlw1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFlhst2_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSflhv1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSflhv1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFbom1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_0_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_0_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_0_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_0_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_0_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_0_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picZbak5b, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_0_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_0_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_0_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_0_8o, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_0_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJ_L_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJ_L_1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJ_L_1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1ygy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1ygb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1ygr_s, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLockMk1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki2_0_11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_0_11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki2_0_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1ygg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1ygg_l, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1yg_h, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki2_0_13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki2_0_14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVal15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picItem1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1_Kou1_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picZsBon_h13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picZsBon_h14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picKiroku0_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picKiti0_0_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRanking0_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_0_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki2_0_15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFlhst1_2g, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSflh1_0g, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSflh1_1g, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSflh1_2g, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGameStart1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picWarning1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGameClear1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGameOver1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNextStage1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNextStage1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLayerImage1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCd_Im_0_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCd_Im_0_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCd_Im_0_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCd_Im_0_4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.picJiki1_1_t1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picZbak5bb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEndText0_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEndText0_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEndText0_3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
