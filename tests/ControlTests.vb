''' <summary>
''' Drives the game form through the Game helper by pressing keys, clicking menu items, calling
''' named event handlers and stepping the timer with Tick. Each test then reads the form's fields by
''' name to check the effect of each control. Most tests start from InStage; the rest start from a
''' fresh Game. All of them dispose the game with Using. Held keys are released with KeyUp before
''' the result of a move is checked.
''' </summary>
Public Class ControlTests

    ''' <summary>
    ''' Raises the form's key-release handler with the form as sender, since Game.Key is only used
    ''' for pressing.
    ''' </summary>
    Private Shared Sub KeyUp(ByVal game As Game, ByVal code As Keys)
        game.Call("Form1_KeyUp", game.Form, New KeyEventArgs(code))
    End Sub

    ''' <summary>
    ''' Raises the play area's MouseMove handler with no button, zero clicks and zero wheel delta,
    ''' so only the position matters.
    ''' </summary>
    Private Shared Sub MouseMove(ByVal game As Game, ByVal x As Integer, ByVal y As Integer)
        game.Call("PicOnScreen1_MouseMove", game.Form, New MouseEventArgs(MouseButtons.None, 0, x, y, 0))
    End Sub

    ''' <summary>
    ''' Raises the play area's plain Click handler; no position is passed, so a click acts on
    ''' wherever the last MouseMove left things.
    ''' </summary>
    Private Shared Sub ClickPlayArea(ByVal game As Game)
        game.Call("PicOnScreen1_Click", game.Form, EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub ArrowsMoveTheShipAndSwapAxesInTheTurnedLayouts()
        Using game = InStage()
            Dim px As Integer = game.Get(Of Integer)("ch_Jiki1_1_Px")
            Dim py As Integer = game.Get(Of Integer)("ch_Jiki1_1_Py")
            game.Key(Keys.Left)
            game.Tick(3)
            KeyUp(game, Keys.Left)
            game.Tick(1)
            ' Left is held for three ticks and released before the fourth, so the expected 24
            ' pixels is three steps of 8. The tick after release must add nothing.
            Assert.Equal(px - 24, game.Get(Of Integer)("ch_Jiki1_1_Px"))
            game.Key(Keys.Up)
            game.Tick(2)
            KeyUp(game, Keys.Up)
            ' Two ticks of Up at 8 pixels each give the 16-pixel rise.
            Assert.Equal(py - 16, game.Get(Of Integer)("ch_Jiki1_1_Py"))

            ' In the 480x360 layout the screen is turned, so one tick of Up moves x instead of y:
            ' px-24 from before, minus 8, gives px-32.
            game.Click("Screen480360ToolStripMenuItem")
            game.Key(Keys.Up)
            game.Tick(1)
            KeyUp(game, Keys.Up)
            Assert.Equal(px - 32, game.Get(Of Integer)("ch_Jiki1_1_Px"))
        End Using
    End Sub

    <Fact>
    Public Sub ShotKeysFireTheirPatterns()
        Using game = InStage()
            ' key, the shot kind it fires, its pattern number
            Dim keys() As Keys = {Windows.Forms.Keys.Space, Windows.Forms.Keys.C, Windows.Forms.Keys.V, Windows.Forms.Keys.B, Windows.Forms.Keys.N, Windows.Forms.Keys.M}
            ' Kind 6 has no key here, so the sixth key, M, maps to kind 7 with pattern 6.
            Dim kind() As Integer = {1, 2, 3, 4, 5, 7}
            Dim no() As Integer = {1, 2, 3, 4, 5, 6}
            For k As Integer = 0 To 5
                game.Key(keys(k))
                game.Tick(3)
                KeyUp(game, keys(k))
                Assert.Equal(no(k), game.Get(Of Integer)("ch_Jiki1_1_Shot1_" & kind(k) & "_No"))
                Assert.Contains(1, game.Get(Of Integer())("ch_Jiki1_1_Shot1_" & kind(k) & "_Active"))
                ' A freshly fired shot is expected to leave its Py_Ft field at 0.
                Assert.Equal(0, game.Get(Of Integer)("ch_Jiki1_1_Shot1_" & kind(k) & "_Py_Ft"))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub SPausesAResumesEscCloses()
        Using game As New Game()
            Dim timer As Timer = game.Get(Of Timer)("Timer1")
            ' The timer is switched on first so that S has a running timer to stop.
            timer.Enabled = True
            game.Key(Keys.S)
            Assert.False(timer.Enabled)
            game.Key(Keys.A)
            Assert.True(timer.Enabled)
            game.Key(Keys.Escape)
            ' Escape must dispose the form, not just hide it.
            Assert.True(game.Form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub MouseSteersAndClicksStepTheShotPatternUntilMousePlayIsUnticked()
        Using game = InStage()
            MouseMove(game, 100, 200)
            ' The ship is placed offset from the pointer: (100, 200) becomes (75, 180), which is
            ' 25 left and 20 up.
            Assert.Equal(75, game.Get(Of Integer)("ch_Jiki1_1_Px"))
            Assert.Equal(180, game.Get(Of Integer)("ch_Jiki1_1_Py"))
            ClickPlayArea(game)
            ClickPlayArea(game)
            ' Each click on the play area steps the shot pattern by one, so two clicks leave
            ' pattern 2.
            Assert.Equal(2, game.Get(Of Integer)("ch_Jiki1_1_Shot1_1_No"))

            game.Click("MousePlayToolStripMenuItem")
            MouseMove(game, 200, 300)
            ClickPlayArea(game)
            ' With MousePlay unticked, the move to (200, 300) and the extra click must leave both
            ' the position and the pattern unchanged.
            Assert.Equal(75, game.Get(Of Integer)("ch_Jiki1_1_Px"))
            Assert.Equal(2, game.Get(Of Integer)("ch_Jiki1_1_Shot1_1_No"))
        End Using
    End Sub

    <Fact>
    Public Sub ClicksAtTheTitleStepThroughTheShipTypes()
        Using game As New Game()
            ' Ticks run first so that the clicks land on the title screen.
            game.Tick(120)
            Dim picked As New List(Of Integer)
            For c As Integer = 1 To 7
                ClickPlayArea(game)
                picked.Add(game.Get(Of Integer)("m_Jiki_No"))
            Next
            ' The first six clicks cycle the ship type 1, 2, 3, 1, 2, 3. The seventh keeps 3, and
            ' Click_Jiki_No is expected back at 0.
            Assert.Equal(New Integer() {1, 2, 3, 1, 2, 3, 3}, picked.ToArray())
            Assert.Equal(0, game.Get(Of Integer)("Click_Jiki_No"))
        End Using
    End Sub

    <Fact>
    Public Sub ScreenItemsAndDoubleClicksPlaceThePlayAreaAndFormClicksCycleTheBorder()
        Using game As New Game()
            Dim pic As PictureBox = game.Get(Of PictureBox)("PicOnScreen1")
            Dim items() As String = {"Screen480640", "Screen576768", "Screen8001067", "Screen480360", "Screen640480", "Screen800600", "Screen960720", "Screen1034776", "Screen360480"}
            Dim sizes() As Size = {New Size(480, 640), New Size(576, 768), New Size(800, 1067), New Size(480, 360), New Size(640, 480), New Size(800, 600), New Size(960, 720), New Size(1034, 776), New Size(360, 480)}
            For k As Integer = 0 To items.Length - 1
                game.Click(items(k) & "ToolStripMenuItem")
                ' Each menu item sizes the play area to the width and height in its own name.
                Assert.Equal(sizes(k), pic.Size)
            Next
            ' The location is checked only after the last item, 360x480.
            Assert.Equal(New Point(503, 144), pic.Location)

            game.Call("PicOnScreen1_DoubleClick", pic, EventArgs.Empty)
            Assert.Equal(New Size(480, 640), pic.Size)
            ' A double-click returns the play area to 480x640 and moves it to (443, 64).
            Assert.Equal(New Point(443, 64), pic.Location)

            Dim borders As New List(Of FormBorderStyle)
            For c As Integer = 1 To 4
                game.Call("Form1_Click", game.Form, EventArgs.Empty)
                borders.Add(game.Form.FormBorderStyle)
            Next
            ' Four form clicks are expected to give the border styles None, Sizable, None, None,
            ' in that order.
            Assert.Equal(New FormBorderStyle() {FormBorderStyle.None, FormBorderStyle.Sizable, FormBorderStyle.None, FormBorderStyle.None}, borders.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub StageItemsRestartAtThePickedStageAndExitCloses()
        Using game = InStage()
            Dim items() As String = {"Stage3", "Stage2", "Stage5", "Stage4", "Stage1", "StageAll"}
            Dim stage() As Integer = {3, 2, 5, 4, 1, 1}
            For k As Integer = 0 To items.Length - 1
                game.Click(items(k) & "ToolStripMenuItem")
                ' Every stage item restarts the game clock at 0.
                Assert.Equal(0, game.Get(Of Integer)("m_GameTime"))
                game.Tick(202)
                ' After 202 ticks the background number shows the stage that was picked; StageAll
                ' starts at stage 1.
                Assert.Equal(stage(k), game.Get(Of Integer)("m_Back_No"))
            Next
            game.Click("ExitToolStripMenuItem")
            Assert.True(game.Form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub TimerPlayerShotAndLevelItemsSetTheirValues()
        Using game = InStage()
            game.Click("Timer15ToolStripMenuItem")
            Assert.Equal(15, game.Get(Of Timer)("Timer1").Interval)
            game.Click("JikiSuu3ToolStripMenuItem")
            Assert.Equal(3, game.Get(Of Integer)("m_Jiki_Suu"))
            game.Click("BomShotToolStripMenuItem")
            ' The bomb item selects pattern 6 for kind 7, the same pattern the M key fires.
            Assert.Equal(6, game.Get(Of Integer)("ch_Jiki1_1_Shot1_7_No"))
            Assert.Equal(0, game.Get(Of Integer)("ch_Jiki1_1_Shot1_1_Py_Ft"))
            game.Click("FrontBackShotToolStripMenuItem")
            Assert.Equal(4, game.Get(Of Integer)("ch_Jiki1_1_Shot1_4_No"))
            ' After switching to front/back shot, the Py_Ft field of kind 7 is expected to be 0.
            Assert.Equal(0, game.Get(Of Integer)("ch_Jiki1_1_Shot1_7_Py_Ft"))
            game.Click("BackSpeedLevel3ToolStripMenuItem")
            Assert.Equal(3, game.Get(Of Integer)("m_Back_Speed_Level"))
            game.Click("JikiSpeedLevel2ToolStripMenuItem")
            Assert.Equal(2, game.Get(Of Integer)("m_Jiki_Speed_Level"))

            ' Very Easy: an enemy in the firing band fires no bullets; Easy: it fires.
            game.Click("EasyToolStripMenuItem")
            ' Easy is clicked before Very Easy, so the level really changes between the two runs.
            game.Click("VeryEasyToolStripMenuItem")
            ' The first argument of PutTeki1_1p is the enemy slot. It matches the index used into
            ' ch_Teki1_1_BonBon further down.
            game.Call("PutTeki1_1p", 0, 100, 200, 0, 0)
            game.Tick(10)
            ' The two-dimensional active array is flattened with Cast so that Contains can search
            ' every bullet slot.
            Assert.DoesNotContain(1, game.Get(Of Integer(,))("ch_Teki1_1_V_Val1_1_0_active").Cast(Of Integer)())
            game.Click("EasyToolStripMenuItem")
            game.Tick(5)
            Assert.Contains(1, game.Get(Of Integer(,))("ch_Teki1_1_V_Val1_1_0_active").Cast(Of Integer)())
        End Using
    End Sub

    <Fact>
    Public Sub ItemAndSpeedUpOptionsAndTheMusicSwitch()
        Using game = InStage()
            ' BGM unticked and ticked again: the music calls run without a sound card.
            game.Click("BGMToolStripMenuItem")
            game.Click("BGMToolStripMenuItem")

            ' Speed Up off: a collected item gives no speed.
            game.Click("SpeedUpToolStripMenuItem")
            ' The game clock is moved forward before the enemy is placed.
            game.Set("m_GameTime", 1500)
            game.Call("PutTeki1_1p", 0, 155, 300, 0, 0)
            ' BonBon is set to 1 on the array returned by Get, the same way ch_Teki1_1_Active
            ' arrays are read elsewhere. The enemy is then expected to be destroyed and to drop an
            ' item.
            game.Get(Of Integer())("ch_Teki1_1_BonBon")(0) = 1
            game.Tick(60)
            Assert.Equal(1, game.Get(Of Integer)("m_Itemusuu"))
            ' One item is counted as collected, but with Speed Up off the ship's speed field stays
            ' at 0.
            Assert.Equal(0, game.Get(Of Integer)("ch_Item1_1_Jiki1_1_Speed"))

            ' Item off: a destroyed enemy drops nothing.
            game.Click("ItemToolStripMenuItem")
            game.Call("PutTeki1_1p", 1, 155, 300, 0, 0)
            game.Get(Of Integer())("ch_Teki1_1_BonBon")(1) = 1
            game.Tick(10)
            ' This check reads the item slot for the second enemy, slot 1 in the first index.
            Assert.Equal(0, game.Get(Of Integer(,))("ch_Item1_1_Active")(1, 0))
        End Using
    End Sub

    <Fact>
    Public Sub AutoPlayMovesTheShipInBoundsUntilOff()
        Using game = InStage()
            ' Each auto-play mode runs for 250 ticks of its own. The position is sampled after
            ' every tick.
            For Each mode As String In {"AutoPlay1", "AutoPlay2", "AutoPlay3"}
                game.Click(mode & "ToolStripMenuItem")
                Dim xs As New List(Of Integer), ys As New List(Of Integer)
                For t As Integer = 1 To 250
                    game.Tick(1)
                    xs.Add(game.Get(Of Integer)("ch_Jiki1_1_Px"))
                    ys.Add(game.Get(Of Integer)("ch_Jiki1_1_Py"))
                Next
                ' Min below Max shows the ship moved sideways at least once. The message names the
                ' mode that failed.
                Assert.True(xs.Max() > xs.Min(), mode)
                Assert.InRange(xs.Min(), -6, 316)
                Assert.InRange(xs.Max(), -6, 316)
                Assert.InRange(ys.Min(), 254, 426)
                ' All sampled positions must stay inside x -6..316 and y 254..426.
                Assert.InRange(ys.Max(), 254, 426)
            Next
            game.Click("AutoPlayOffToolStripMenuItem")
            Dim px As Integer = game.Get(Of Integer)("ch_Jiki1_1_Px")
            game.Tick(50)
            ' Once auto-play is off, 50 ticks with no input must leave x where it was.
            Assert.Equal(px, game.Get(Of Integer)("ch_Jiki1_1_Px"))
        End Using
    End Sub

    <Fact>
    Public Sub ReplayPlaysBackTheRecordedPositions()
        Using game As New Game()
            game.Tick(100)
            ' Recording is switched on after 100 ticks, then 200 more ticks pass before input
            ' starts.
            game.Click("ReplayMemoToolStripMenuItem")
            game.Tick(200)
            Dim recorded As New List(Of Point)
            For t As Integer = 1 To 60
                If t = 10 Then game.Key(Keys.Left)
                ' In a single-line If, the colon joins both statements to the condition. So Left
                ' is released and Up pressed only at tick 30.
                If t = 30 Then KeyUp(game, Keys.Left) : game.Key(Keys.Up)
                game.Tick(1)
                recorded.Add(New Point(game.Get(Of Integer)("ch_Jiki1_1_Px"), game.Get(Of Integer)("ch_Jiki1_1_Py")))
            Next
            ' Up is released so it is not still held when playback starts.
            KeyUp(game, Keys.Up)

            game.Click("ReplayStartToolStripMenuItem")
            ' Playback then waits 300 ticks. The next 60 positions must match the recorded 60
            ' point for point.
            game.Tick(300)
            Dim played As New List(Of Point)
            For t As Integer = 1 To 60
                game.Tick(1)
                played.Add(New Point(game.Get(Of Integer)("ch_Jiki1_1_Px"), game.Get(Of Integer)("ch_Jiki1_1_Py")))
            Next
            ' List equality compares element by element, so one tick out of step fails the test.
            Assert.Equal(recorded, played)
        End Using
    End Sub

    <Fact>
    Public Sub AboutWindowsOpenAndOkClosesThem()
        Using game As New Game()
            game.Click("Version1ToolStripMenuItem")
            ' The About windows are found by form name among the open forms, since the menu item
            ' does not return them.
            Dim version As Form = Application.OpenForms("Version1")
            Assert.Contains("Version", version.Controls("Label1").Text)
            CType(version.Controls("Button1"), Button).PerformClick()
            ' Button1 calls Me.Close in Version1, so the form disappears from OpenForms.
            Assert.Null(Application.OpenForms("Version1"))

            game.Click("TextDocument1ToolStripMenuItem")
            Dim help As Form = Application.OpenForms("TextDocument1")
            ' The help text must mention Esc, the key that closes the game.
            Assert.Contains("Esc", help.Controls("RichTextBox1").Text)
            CType(help.Controls("Button1"), Button).PerformClick()
            Assert.Null(Application.OpenForms("TextDocument1"))
        End Using
    End Sub

End Class
