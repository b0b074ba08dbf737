<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests

    <Fact>
    Public Sub StartRunsIntoStageOneAndShowsTheShip()
        Using game As New Game()
            ' 300 ticks from the title is enough to reach stage 1 with the ship flown in, the same
            ' wait that InStage uses.
            game.Tick(300)
            Assert.Equal(1, game.Get(Of Integer)("m_Back_No"))
            Dim px As Integer = game.Get(Of Integer)("ch_Jiki1_1_Px")
            Dim py As Integer = game.Get(Of Integer)("ch_Jiki1_1_Py")
            ' The ship's box is 60 high, so a Py from 0 to 420 keeps it wholly on the 480-high
            ' portrait screen.
            Assert.InRange(py, 0, 480 - 60)
            Dim screen As Bitmap = game.Screen()
            Assert.Equal(New Size(360, 480), screen.Size)
            Assert.Equal(Color.FromArgb(0, 255, 0).ToArgb(), screen.GetPixel(px + 25, py + 30).ToArgb())
        End Using
    End Sub

    ' Enemy 0 swings +180 and back, turns a full circle, then starts the swing again.
    <Fact>
    Public Sub FirstGroupEnemyRepeatsItsSwingInOddAndEvenStages()
        Using game As Game = InStage()
            ' The array is fetched once; reflection returns the array itself, so mr(0) shows each
            ' change that MoveTeki1_1 makes.
            Dim mr As Integer() = game.Get(Of Integer())("ch_Teki1_1_Mr1_1")
            For Each stage As Integer In {1, 2}
                game.Set("m_Back_No", stage)
                ' Enemy 0 is reset before each stage so that both runs start from the same
                ' position, motion and angle.
                game.Get(Of Integer())("ch_Teki1_1_Active")(0) = 1
                game.Get(Of Integer())("ch_Teki1_1_Px")(0) = 0
                game.Get(Of Integer())("ch_Teki1_1_Py")(0) = 0
                game.Get(Of Integer())("ch_Teki1_1_Dy")(0) = 0
                game.Get(Of Integer())("ch_Teki1_1_Mrt1_1")(0) = 0
                mr(0) = 0
                ' After 301 moves the angle has covered the swing of 180 and back, a full circle
                ' of 360, and 180 of the next swing: 540 in stage 1, and -540 in stage 2, where
                ' the motion turns the other way.
                For i As Integer = 1 To 241 + 60
                    game.Call("MoveTeki1_1", 0)
                Next
                Assert.Equal(If(stage = 1, 360 + 180, -360 - 180), mr(0))
            Next
        End Using
    End Sub

End Class
