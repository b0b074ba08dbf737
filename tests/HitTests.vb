Public Class HitTests

    <Fact>
    Public Sub HitEnemyDropsItemAtEightThenIsSwitchedOffAndCounted()
        Using game = InStage()
            ' Enemy 0 is placed with its top left at (100, 150); RenderTests finds its red at
            ' (115, 165).
            game.Call("PutTeki1_1p", 0, 100, 150, 0, 0)
            ' Setting the flag marks the enemy as hit without firing a shot.
            game.Get(Of Integer())("ch_Teki1_1_BonBon")(0) = 1
            ' The counter rises by one each tick, so no item appears after 7 ticks, and on the 8th
            ' the counter reads 8 and item slot 0 becomes active.
            game.Tick(7)
            Assert.Equal(0, game.Get(Of Integer(,))("ch_Item1_1_Active")(0, 0))
            game.Tick(1)
            Assert.Equal(8, game.Get(Of Integer())("ch_Teki1_1_BonBon_Cnt")(0))
            Assert.Equal(1, game.Get(Of Integer(,))("ch_Item1_1_Active")(0, 0))
            ' At 18 ticks the enemy is still active; on the 19th it is switched off, both of its
            ' flags are cleared, and m_Gekituisuu counts it once.
            game.Tick(10)
            Assert.Equal(1, game.Get(Of Integer())("ch_Teki1_1_Active")(0))
            game.Tick(1)
            Assert.Equal(0, game.Get(Of Integer())("ch_Teki1_1_Active")(0))
            Assert.Equal(0, game.Get(Of Integer())("ch_Teki1_1_BonBon")(0))
            Assert.Equal(0, game.Get(Of Integer())("ch_Teki1_1_BonBon_Cnt")(0))
            Assert.Equal(1, game.Get(Of Integer)("m_Gekituisuu"))
        End Using
    End Sub

    <Fact>
    Public Sub SweepCountsOnlyActiveEnemies()
        Using game = InStage()
            ' Enemy 5 was never placed, so it is inactive, and its flag alone starts neither the
            ' counter nor the count.
            game.Get(Of Integer())("ch_Teki1_1_BonBon")(5) = 1
            game.Tick(30)
            Assert.Equal(0, game.Get(Of Integer())("ch_Teki1_1_BonBon_Cnt")(5))
            Assert.Equal(0, game.Get(Of Integer)("m_Gekituisuu"))
        End Using
    End Sub

    <Fact>
    Public Sub BulletTakesOneLifeAndNoneDuringTheBlink()
        Using game = InStage()
            Dim lives As Integer = game.Get(Of Integer)("m_Jiki_Suu")
            ' The bullet hits on every tick, yet over 41 ticks only one life is lost, because the
            ' nonzero blink counter blocks further hits.
            game.BulletOnShip()
            game.Tick(1)
            Assert.Equal(lives - 1, game.Get(Of Integer)("m_Jiki_Suu"))
            game.Tick(40)
            Assert.Equal(lives - 1, game.Get(Of Integer)("m_Jiki_Suu"))
            Assert.True(game.Get(Of Integer)("ch_Jiki1_1_BonBon_Cnt") > 0)
            ' Removing the bullet lets the blink run out, and after 30 more ticks both ship flags
            ' are back at 0.
            game.Get(Of Integer(,))("ch_Teki1_1_V_Val1_1_0_active")(0, 0) = 0
            game.Tick(30)
            Assert.Equal(0, game.Get(Of Integer)("ch_Jiki1_1_BonBon"))
            Assert.Equal(0, game.Get(Of Integer)("ch_Jiki1_1_BonBon_Cnt"))
        End Using
    End Sub

    <Fact>
    Public Sub MutekiModeTakesNoLife()
        Using game = InStage()
            Dim lives As Integer = game.Get(Of Integer)("m_Jiki_Suu")
            game.Key(Keys.I)
            game.BulletOnShip()
            game.Tick(100)
            Assert.Equal(lives, game.Get(Of Integer)("m_Jiki_Suu"))
            Assert.Equal(1, game.Get(Of Integer)("ch_Jiki1_1_Active"))
        End Using
    End Sub

    <Fact>
    Public Sub LastLifeSwitchesTheShipOffAndEndsTheGame()
        Using game = InStage()
            ' With one life left, the hit switches the ship off at once. Ten ticks later the
            ' explosion array holds an active entry, and after 150 more the game is back at stage
            ' 0 with the ship active and one life.
            game.Click("JikiSuu1ToolStripMenuItem")
            Assert.Equal(1, game.Get(Of Integer)("m_Jiki_Suu"))
            game.BulletOnShip()
            game.Tick(1)
            Assert.Equal(0, game.Get(Of Integer)("ch_Jiki1_1_Active"))
            game.Tick(10)
            Assert.Contains(1, game.Get(Of Integer())("ch_Jiki1_1_Bakuhatuen1_1_0_active"))
            game.Tick(150)
            Assert.Equal(0, game.Get(Of Integer)("m_Back_No"))
            Assert.Equal(1, game.Get(Of Integer)("ch_Jiki1_1_Active"))
            Assert.Equal(1, game.Get(Of Integer)("m_Jiki_Suu"))
        End Using
    End Sub

    <Fact>
    Public Sub ParkedEnemyDoesNotHitTheShipFlyingOut()
        Using game = InStage()
            ' Flying out at the stage's end the ship passes the parked enemies at (165, -2550).
            game.Set("m_GameTime", 4050)
            ' The ship is placed 10 left of and 40 above the parked enemies at (165, -2550), so
            ' the boxes would overlap if those enemies could hit it.
            game.Set("ch_Jiki1_1_Px", 155)
            game.Set("ch_Jiki1_1_Py", -2590)
            game.Tick(1)
            Assert.Equal(0, game.Get(Of Integer)("ch_Jiki1_1_BonBon"))
        End Using
    End Sub

    <Fact>
    Public Sub BomShotHitsEnemy54()
        Using game = InStage()
            game.Key(Keys.T)
            game.Set("m_GameTime", 3210)
            ' Enemy 54 is placed at (165, 200), 100 pixels above the ship at (155, 300), so the
            ' shot fired with M has a short, straight path to it.
            game.Call("PutTeki1_1p", 54, 165, 200, 0, 0)
            game.Set("ch_Jiki1_1_Px", 155)
            game.Set("ch_Jiki1_1_Py", 300)
            game.Key(Keys.M)
            game.Tick(10)
            Assert.Equal(1, game.Get(Of Integer())("ch_Teki1_1_BonBon")(54))
        End Using
    End Sub

End Class
