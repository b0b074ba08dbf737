''' <summary>
''' These tests follow the screens that frame play: the title at stage zero, the start and warning
''' banners, the record panel after a stage, the game clear and staff roll after stage five, and
''' game over. Each test drives Form1 tick by tick through Game, jumps the stage clock by writing
''' m_GameTime, and then checks either a banner's position fields through OnScreen or a pixel colour
''' on the drawn picture.
''' </summary>
Public Class FlowTests

    ''' <summary>
    ''' A banner counts as visible when its Py field lies strictly between -40 and 480, the height
    ''' of the portrait screen, and its Px field is above -240; the right edge is not checked.
    ''' </summary>
    Private Shared Function OnScreen(ByVal game As Game, ByVal banner As String) As Boolean
        Dim py As Integer = game.Get(Of Integer)(banner & "_Py")
        Return py > -40 And py < 480 And game.Get(Of Integer)(banner & "_Px") > -240
    End Function

    <Fact>
    Public Sub TitleShowsAtStageZeroWithTheShipPick()
        Using game As New Game()
            game.Tick(50)
            Assert.Equal(0, game.Get(Of Integer)("m_Back_No"))
            ' After 50 ticks this pixel reads grey 128, and after 150 ticks it reads grey 150, so
            ' the test also checks that the title picture changes with time.
            Assert.Equal(Color.FromArgb(128, 128, 128).ToArgb(), game.Screen().GetPixel(180, 200).ToArgb())
            game.Tick(100)
            Assert.Equal(Color.FromArgb(150, 150, 150).ToArgb(), game.Screen().GetPixel(180, 200).ToArgb())
            Assert.Equal(Color.FromArgb(200, 200, 200).ToArgb(), game.Screen().GetPixel(90, 360).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub GameStartWhileTheShipFliesInThenWarningBeforeTheStrongEnemy()
        Using game As New Game()
            game.Tick(250)
            Assert.True(OnScreen(game, "ch_GameStart1_1"))
            game.Tick(50)
            Assert.False(OnScreen(game, "ch_GameStart1_1"))
            ' The stage clock is written directly so that the warning is reached without running
            ' every tick before it.
            game.Set("m_GameTime", 2790)
            game.Tick(100)
            Assert.True(OnScreen(game, "ch_Warning1_1"))
            game.Tick(60)
            Assert.False(OnScreen(game, "ch_Warning1_1"))
        End Using
    End Sub

    <Fact>
    Public Sub NextStageShowsTheRecordAsTheShipFliesOut()
        ' InStage has already passed the stage 1 start; 3895 is the clock value that this test and
        ' the stage five test both use to reach the end of a stage.
        Using game = InStage()
            game.Set("m_GameTime", 3895)
            game.Tick(10)
            ' The right part of the record panel, beside its figures.
            Assert.Equal(Color.FromArgb(200, 200, 200).ToArgb(), game.Screen().GetPixel(290, 270).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub StageFiveEndsWithGameClearAndTheStaffRoll()
        Using game As New Game()
            ' The menu item jumps straight to stage 5, and the 300 ticks let its start run
            ' through, as InStage does for stage 1.
            game.Click("Stage5ToolStripMenuItem")
            game.Tick(300)
            Assert.Equal(5, game.Get(Of Integer)("m_Back_No"))
            game.Set("m_GameTime", 3895)
            game.Tick(20)
            Assert.True(OnScreen(game, "ch_GameClear1_1"))
            game.Tick(200)
            Assert.False(OnScreen(game, "ch_GameClear1_1"))
            Dim py As Integer = game.Get(Of Integer)("ch_StaffRoll1_1_Py")
            Assert.True(OnScreen(game, "ch_StaffRoll1_1"))
            game.Tick(10)
            Assert.True(game.Get(Of Integer)("ch_StaffRoll1_1_Py") < py)
        End Using
    End Sub

    <Fact>
    Public Sub GameOverShowsWhenTheLivesAreOut()
        Using game = InStage()
            ' This menu item leaves one life (HitTests asserts m_Jiki_Suu = 1 after it), so the
            ' single hit from BulletOnShip ends the game.
            game.Click("JikiSuu1ToolStripMenuItem")
            game.BulletOnShip()
            game.Tick(10)
            Assert.True(OnScreen(game, "ch_GameOver1_1"))
        End Using
    End Sub

End Class
