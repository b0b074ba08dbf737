Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Timer40ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer50ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer60ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer70ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlayerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JIkiSuu4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu20ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu30ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu40ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu50ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu1000ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu5000ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu50000ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Version1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextDocument1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShotToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NormalShot1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PowerShotToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FrontBackShotToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WaveShotToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BomShotToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NormalShot2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoPlayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoPlay1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoPlay2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoPlay3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoPlayOffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LevelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlphaBlendLevelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BlendLevel0ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BlendLevel1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BlendLevel2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BlendLevel3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackSpeedLevelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
