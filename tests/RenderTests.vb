''' <summary>
''' These tests read the drawn picture: colours at the places of the objects, drawn effects
''' disappearing when their options are switched off, the 480 by 360 layout turned a quarter, and
''' the ship's outline changing under 2.1D. Count locks the bitmap once and counts exact ARGB
''' matches, so the tests compare pixel totals rather than single points wherever a shape's outline
''' is not fixed.
''' </summary>
Public Class RenderTests

    Private Shared ReadOnly ShipGreen As Color = Color.FromArgb(0, 255, 0)

    ''' <summary>
    ''' The pixels are copied row by row from a 32 bpp lock, so index i lies at (i Mod width, i \
    ''' width); with width 360, i = 725 is (5, 2). The default skip rectangle is empty and contains
    ''' no point, so without it every pixel is counted.
    ''' </summary>
    Private Shared Function Count(ByVal screen As Bitmap, ByVal c As Color, Optional ByVal skip As Rectangle = Nothing) As Integer
        Dim data = screen.LockBits(New Rectangle(Point.Empty, screen.Size), Imaging.ImageLockMode.ReadOnly, Imaging.PixelFormat.Format32bppArgb)
        Dim argb(screen.Width * screen.Height - 1) As Integer
        Runtime.InteropServices.Marshal.Copy(data.Scan0, argb, 0, argb.Length)
        screen.UnlockBits(data)
        Dim n As Integer = 0
        For i As Integer = 0 To argb.Length - 1
            If argb(i) = c.ToArgb() AndAlso Not skip.Contains(i Mod screen.Width, i \ screen.Width) Then n += 1
        Next
        Return n
    End Function

    <Fact>
    Public Sub ShotEnemyAndBulletAppearInTheirColoursAtTheirPlaces()
        Using game = InStage()
            game.Call("PutTeki1_1p", 0, 100, 150, 0, 0)
            ' Bullet 0 of enemy 0 and ship shot 0 are written in place and made active. Each pixel
            ' checked below lies 15 right and 15 down from its object's set position: enemy (100,
            ' 150) to (115, 165), bullet (250, 300) to (255, 305) (5 and 5), shot (40, 200) to
            ' (55, 215).
            game.Get(Of Integer(,))("ch_Teki1_1_V_Val1_1_0_x")(0, 0) = 250
            game.Get(Of Integer(,))("ch_Teki1_1_V_Val1_1_0_y")(0, 0) = 300
            game.Get(Of Integer(,))("ch_Teki1_1_V_Val1_1_0_active")(0, 0) = 1
            game.Get(Of Integer())("ch_Jiki1_1_Shot1_1_Px")(0) = 40
            game.Get(Of Integer())("ch_Jiki1_1_Shot1_1_Py")(0) = 200
            game.Get(Of Integer())("ch_Jiki1_1_Shot1_1_Active")(0) = 1
            game.Tick(1)
            Dim screen As Bitmap = game.Screen()
            Assert.Equal(Color.FromArgb(255, 0, 0).ToArgb(), screen.GetPixel(115, 165).ToArgb())
            Assert.Equal(Color.FromArgb(255, 255, 255).ToArgb(), screen.GetPixel(255, 305).ToArgb())
            Assert.Equal(Color.FromArgb(255, 255, 0).ToArgb(), screen.GetPixel(55, 215).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub SwitchedOffOptionsRemoveWhatTheyShow()
        Using game = InStage()
            Dim lockPink As Color = Color.FromArgb(255, 0, 160)
            Dim debris As Color = Color.FromArgb(176, 64, 0)
            Dim ring As Color = Color.FromArgb(0, 160, 0)
            game.Call("PutTeki1_1p", 0, 100, 150, 0, 0)
            game.Tick(3)
            Assert.True(Count(game.Screen(), lockPink) > 0)
            Assert.True(Count(game.Screen(), ring) > 0)
            ' Between them, the E key and this menu item hide the pink marker and the green ring
            ' that the enemy showed after 3 ticks.
            game.Key(Keys.E)
            game.Click("BladeCircleToolStripMenuItem")
            game.Tick(1)
            Assert.Equal(0, Count(game.Screen(), lockPink))
            Assert.Equal(0, Count(game.Screen(), ring))

            ' Debris flies beyond the explosion drawn on the enemy itself.
            Dim enemy As New Rectangle(95, 145, 40, 40)
            ' The 40 by 40 skip box around the enemy at (100, 150) leaves out the explosion drawn
            ' on the enemy, so only debris that has flown away is counted.
            game.Get(Of Integer())("ch_Teki1_1_BonBon")(0) = 1
            game.Tick(5)
            Assert.True(Count(game.Screen(), debris, enemy) > 0)
            game.Click("EnemyBakuenToolStripMenuItem")
            game.Tick(1)
            Assert.Equal(0, Count(game.Screen(), debris, enemy))
        End Using
    End Sub

    <Fact>
    Public Sub Layout6TurnsThePictureAQuarterClockwise()
        Using game = InStage()
            ' The first tick applies the new layout and the ship position is read after it; the
            ' second tick draws the frame that is checked.
            game.Click("Screen480360ToolStripMenuItem")
            game.Tick(1)
            Dim px As Integer = game.Get(Of Integer)("ch_Jiki1_1_Px")
            Dim py As Integer = game.Get(Of Integer)("ch_Jiki1_1_Py")
            game.Tick(1)
            Dim screen As Bitmap = game.Screen()
            Assert.Equal(New Size(480, 360), screen.Size)
            ' Game point (x, y) lies at (479 - y, x) on the screen.
            Assert.Equal(ShipGreen.ToArgb(), screen.GetPixel(479 - (py + 30), px + 25).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub TwoPointOneDLeansTheShip()
        Using game = InStage()
            ' The ship is drawn and counted once before Q, so that the only change between the two
            ' counts is the 2.1D lean.
            game.Key(Keys.W)
            For i As Integer = 1 To 10
                game.Key(Keys.Right)
            Next
            game.Tick(1)
            Dim flat As Integer = Count(game.Screen(), ShipGreen)
            game.Key(Keys.Q)
            game.Tick(1)
            ' A leaning ship covers fewer pure green pixels than the flat one.
            Assert.True(Count(game.Screen(), ShipGreen) < flat)
        End Using
    End Sub

End Class
