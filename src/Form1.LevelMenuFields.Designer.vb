Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents BackSpeedLevel1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackSpeedLevel2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackSpeedLevel3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackSpeedLevel4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackSpeedLevel5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackSpeedLevel6ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackSpeedLevel7ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackSpeedLevel0ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackSpeedLevel8ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackObjectLevelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackObjectLevel0ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackObjectLevel1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackObjectLevel2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSpeedLevelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSpeedLevel0ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSpeedLevel1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSpeedLevel2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSpeedLevel3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSpeedLevel4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSpeedLevel5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSpeedLevel6ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSpeedLevel7ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSpeedLevel8ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GameLevelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VeryEasyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EasyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReplayMemoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReplayStartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents picJiki1_1_t1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents Jiki1Tenmetu1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents picZbak5bb As System.Windows.Forms.PictureBox
    Friend WithEvents picEndText0_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picEndText0_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picEndText0_3 As System.Windows.Forms.PictureBox

End Class
