<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests

    <Fact>
    Public Sub StartRunsIntoStageOneAndShowsTheShip()
        Using game As New Game()
            game.Tick(300)
            Assert.Equal(1, game.Get(Of Integer)("m_Back_No"))
            Dim px As Integer = game.Get(Of Integer)("ch_Jiki1_1_Px")
            Dim py As Integer = game.Get(Of Integer)("ch_Jiki1_1_Py")
            Assert.InRange(py, 0, 480 - 60)
            Dim screen As Bitmap = game.Screen()
            Assert.Equal(New Size(360, 480), screen.Size)
            Assert.Equal(Color.FromArgb(0, 255, 0).ToArgb(), screen.GetPixel(px + 25, py + 30).ToArgb())
        End Using
    End Sub

End Class
