''' <summary>
''' Plays the game end to end through the Game helper: each test builds a fresh form, picks a stage
''' or option from its menu items, advances frames with Tick or TickTo, and feeds keys, clicks and
''' mouse moves straight into the private handlers. Results are read back from private fields such
''' as the stage number m_Back_No, the game time and the ship position, or from slot arrays, or by
''' counting pixels of a given colour in the last drawn frame. Most tests drive the frames
''' themselves, and only Run lets the form's own timer fire.
''' </summary>
Public Class PlayTests
    <Fact>
    Public Sub J2_TitleGivesWayToStage1AndBack()
        Using g As New Game()
            ' The title runs until m_Back_No leaves 0, and game time must be 0 at the frame stage
            ' 1 begins.
            Do While CInt(g("m_Back_No")) = 0
                g.Tick()
            Loop
            Assert.Equal(0, g.Time)
            g.TickTo(150)
            g.KeyDown(Keys.Right)
            g.KeyUp(Keys.Right)
            Assert.Equal(2, CInt(g("m_Jiki_No")))
            Dim bossSeen As Boolean = False
            ' Slot 55 of ch_Teki1_1_Active has to become active at least once before stage 1 ends,
            ' and the stage must end on the title with game time reset to -400.
            Do While CInt(g("m_Back_No")) = 1
                g.Tick()
                If CInt(g.Arr("ch_Teki1_1_Active").GetValue(55)) = 1 Then bossSeen = True
            Loop
            Assert.True(bossSeen)
            Assert.Equal(0, CInt(g("m_Back_No")))
            Assert.Equal(-400, g.Time)
        End Using
    End Sub

    <Fact>
    Public Sub J3_ArrowKeysMouseAndShipKeysFlyTheShip()
        Using g As New Game()
            g.F.Stage3ToolStripMenuItem.PerformClick()
            g.TickTo(300)
            Dim x0 As Integer = CInt(g("ch_Jiki1_1_Px"))
            g.KeyDown(Keys.Left)
            g.Tick(5)
            g.KeyUp(Keys.Left)
            Dim x1 As Integer = CInt(g("ch_Jiki1_1_Px"))
            ' Five frames of held Left move Px by 40, which is 8 px a frame, and after KeyUp the
            ' ship stays put.
            Assert.Equal(x0 - 40, x1)
            g.Tick(5)
            Assert.Equal(x1, CInt(g("ch_Jiki1_1_Px")))
            g.KeyDown(Keys.X)
            g.Tick()
            ' With X held for one frame, the 50 × 50 ship area must show more than 500 pixels in
            ' picJiki1_2's colour and none in picJiki1_1's.
            Dim ship As New Rectangle(CInt(g("ch_Jiki1_1_Px")), CInt(g("ch_Jiki1_1_Py")), 50, 50)
            Assert.True(g.Count(Game.ColourOf(g.F.picJiki1_2), ship) > 500)
            Assert.Equal(0, g.Count(Game.ColourOf(g.F.picJiki1_1), ship))
            g.Invoke("PicOnScreen1_MouseMove", g.F, New MouseEventArgs(MouseButtons.None, 0, 300, 500, 0))
            g.Tick()
            ' The pointer at (300, 500) puts the ship's corner at (275, 450), which is 25 px left
            ' of and 50 px above the pointer.
            Assert.Equal(275, CInt(g("ch_Jiki1_1_Px")))
            Assert.Equal(450, CInt(g("ch_Jiki1_1_Py")))
            ' In 2.1d (Q) both halves of a banking frame come from that 50 px frame of the strip.
            Dim frame0 = Color.FromArgb(10, 200, 30), frame1 = Color.FromArgb(200, 10, 130)
            ' Clear paints the whole strip in frame0, and the fill then paints columns 50 to 99 in
            ' frame1, so only that second 50 px frame has frame1's colour.
            Dim strip As New Bitmap(500, 60)
            Using gr As Graphics = Graphics.FromImage(strip)
                gr.Clear(frame0)
                gr.FillRectangle(New SolidBrush(frame1), 50, 0, 50, 60)
            End Using
            g.F.picJiki1_2.Image = strip
            g.F.Stage2ToolStripMenuItem.PerformClick()
            g.TickTo(300)
            g.KeyDown(Keys.Q)
            g("ch_Jiki1_1_Acn") = 1
            g.Tick()
            ship = New Rectangle(CInt(g("ch_Jiki1_1_Px")), CInt(g("ch_Jiki1_1_Py")), 50, 50)
            ' No frame0 pixel and over 1500 of the 2500 frame1 pixels in the ship area show that
            ' the whole sprite was drawn from columns 50 to 99.
            Assert.Equal(0, g.Count(frame0, ship))
            Assert.True(g.Count(frame1, ship) > 1500)
        End Using
    End Sub

    <Fact>
    Public Sub J4_HeldShotKeyDestroysEnemiesAndHiScoreFollows()
        Using g As New Game()
            g.KeyDown(Keys.T)
            g.Stage1()
            g.TickTo(291)
            g.KeyDown(Keys.Space)
            ' The 900 bound ends the wait even if nothing is shot down, and the asserts below then
            ' fail instead of the loop hanging.
            Do While CInt(g("m_Gekituisuu")) = 0 And g.Time < 900
                g.Tick()
            Loop
            Assert.True(CInt(g("m_Gekituisuu")) > 0)
            Assert.True(CInt(g("m_Score")) > 0)
            ' The hi-score must match the score one frame after the first kill.
            g.Tick()
            Assert.Equal(CInt(g("m_Score")), CInt(g("m_HiScore")))
        End Using
    End Sub

    <Fact>
    Public Sub ClicksStepTheShotPatterns()
        Using g As New Game()
            g.F.Stage3ToolStripMenuItem.PerformClick()
            g.TickTo(300)
            ' After three clicks only the 5Wt slots must be in use, and a fourth click brings the
            ' 7Wt slots into use.
            For k As Integer = 1 To 3
                g.Invoke("PicOnScreen1_Click", g.F, EventArgs.Empty)
            Next
            g.Tick(20)
            Dim five = g.Arr("ch_Jiki1_1_Shot1_1_5Wt1_1_Active").Cast(Of Integer)().Sum()
            Dim seven = g.Arr("ch_Jiki1_1_Shot1_1_7Wt1_1_Active").Cast(Of Integer)().Sum()
            Assert.True(five > 0)
            Assert.Equal(0, seven)
            g.Invoke("PicOnScreen1_Click", g.F, EventArgs.Empty)
            g.Tick(20)
            Assert.True(g.Arr("ch_Jiki1_1_Shot1_1_7Wt1_1_Active").Cast(Of Integer)().Sum() > 0)
        End Using
    End Sub

    <Fact>
    Public Sub J6_LastLifeLostShowsGameOver()
        Using g As New Game()
            g.F.JikiSuu1ToolStripMenuItem.PerformClick()
            g.Stage1()
            Do While CInt(g("ch_Jiki1_1_BonBon")) = 0
                g.Tick()
            Loop
            ' At the frame the ship is hit, the 300 × 80 area at (140, 300) has no yellow, and 22
            ' frames later lives are 0 and yellow text fills it.
            Assert.Equal(0, g.Count(Color.Yellow, New Rectangle(140, 300, 300, 80)))
            g.Tick(22)
            Assert.Equal(0, CInt(g("m_Jiki_Suu")))
            Assert.True(g.Count(Color.Yellow, New Rectangle(140, 300, 300, 80)) > 50)
        End Using
    End Sub

    <Fact>
    Public Sub ShipHitTakesOneLifeAndClearsAt81UnlessMuteki()
        Using g As New Game()
            g.Stage1()
            Do While CInt(g("ch_Jiki1_1_BonBon")) = 0
                g.Tick()
            Loop
            ' Lives are read at the frame of the hit, BonBon stays 1 for 80 more frames, and on
            ' the 81st it clears and one life is gone.
            Dim lives As Integer = CInt(g("m_Jiki_Suu"))
            g.Tick(80)
            Assert.Equal(1, CInt(g("ch_Jiki1_1_BonBon")))
            g.Tick()
            Assert.Equal(0, CInt(g("ch_Jiki1_1_BonBon")))
            Assert.Equal(lives - 1, CInt(g("m_Jiki_Suu")))
        End Using
        Using g As New Game()
            g.KeyDown(Keys.I)
            g.Stage1()
            g.TickTo(800)
            Assert.Equal(50000, CInt(g("m_Jiki_Suu")))
        End Using
    End Sub

    <Fact>
    Public Sub J7_StageMenuStartsStage3AndStage7RunsItsEnding()
        Using g As New Game()
            g.F.Stage3ToolStripMenuItem.PerformClick()
            Assert.Equal(3, CInt(g("m_Back_No")))
            Assert.Equal(0, g.Time)
            ' Shots still flying when a stage is picked are all cleared, not only slots 0 to 7.
            Dim stages = {g.F.Stage7ToolStripMenuItem, g.F.Stage3ToolStripMenuItem, g.F.Stage7ToolStripMenuItem}
            Dim shotKeys = {Keys.Space, Keys.V, Keys.B}, kinds = {"3", "5", "7"}
            For k As Integer = 0 To 2
                Dim name As String = "ch_Jiki1_1_Shot1_1_" & kinds(k) & "Wt1_1_Active"
                g.TickTo(300)
                g.KeyDown(shotKeys(k))
                g.Tick(12)
                g.KeyUp(shotKeys(k))
                Assert.True(g.Arr(name).Cast(Of Integer)().Skip(8).Sum() > 0)
                stages(k).PerformClick()
                Assert.Equal(0, g.Arr(name).Cast(Of Integer)().Sum())
            Next
            ' The last pick is stage 7, and by frame 5950 its ending shows cyan in the 200 × 40
            ' area at (190, 130).
            g.TickTo(5950)
            Assert.Equal(7, CInt(g("m_Back_No")))
            Assert.True(g.Count(Color.Cyan, New Rectangle(190, 130, 200, 40)) > 20)
        End Using
    End Sub

    <Fact>
    Public Sub J8_ScoreOptionTakesTheScoreOffTheFrame()
        Using g As New Game()
            g.Stage1()
            g.TickTo(300)
            ' The score's yellow in this 300 × 14 top strip must be gone one frame after the Score
            ' option is clicked.
            Dim top As New Rectangle(0, 0, 300, 14)
            Assert.True(g.Count(Color.Yellow, top) > 20)
            g.F.ScoreToolStripMenuItem.PerformClick()
            g.Tick()
            Assert.Equal(0, g.Count(Color.Yellow, top))
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClicksCycleTheScreenLayouts()
        Using g As New Game()
            For k As Integer = 1 To 3
                g.Invoke("PicOnScreen1_DoubleClick", g.F, EventArgs.Empty)
            Next
            g.Tick()
            ' Three double-clicks give a 720 × 550 frame, and eight in all bring back 550 × 720,
            ' with the window 16 × 20 larger than the frame (566 × 740).
            Assert.Equal(New Size(720, 550), g.Screen().Size)
            For k As Integer = 1 To 5
                g.Invoke("PicOnScreen1_DoubleClick", g.F, EventArgs.Empty)
            Next
            g.Tick()
            Assert.Equal(New Size(550, 720), g.Screen().Size)
            Assert.Equal(New Size(566, 740), g.F.Size)
        End Using
    End Sub

    ' Game time after the window's own timer has run for a while.
    Private Shared Function Run(ByVal g As Game) As Integer
        ' Pumps messages for 400 ms so that Timer1 fires on its own, and returns how many frames
        ' passed, which is 0 while the timer is stopped.
        Dim t0 As Integer = g.Time
        Dim sw = Diagnostics.Stopwatch.StartNew()
        Do While sw.ElapsedMilliseconds < 400
            Application.DoEvents()
        Loop
        Return g.Time - t0
    End Function

    <Fact>
    Public Sub J9_TimerSpeedStopAndQuit()
        Using g As New Game()
            g.F.Timer20ToolStripMenuItem.PerformClick()
            Assert.Equal(20, g.F.Timer1.Interval)
            Assert.True(Run(g) > 0)
            ' S must stop the timer and A restart it, the Stop item stops it again, and Escape
            ' must leave the form closed or hidden.
            g.KeyDown(Keys.S)
            Assert.Equal(0, Run(g))
            g.KeyDown(Keys.A)
            Assert.True(Run(g) > 0)
            g.F.StopToolStripMenuItem.PerformClick()
            Assert.Equal(0, Run(g))
            g.KeyDown(Keys.Escape)
            Assert.True(g.F.IsDisposed Or Not g.F.Visible)
        End Using
        Using g As New Game()
            g.F.ExitToolStripMenuItem.PerformClick()
            Assert.True(g.F.IsDisposed Or Not g.F.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub J10_AutoPlayFliesTheShip()
        Using g As New Game()
            g.F.Stage3ToolStripMenuItem.PerformClick()
            g.TickTo(300)
            Dim x0 As Integer = CInt(g("ch_Jiki1_1_Px"))
            g.F.AutoPlay1ToolStripMenuItem.PerformClick()
            g.Tick(30)
            ' Auto-play has to move the ship sideways within 30 frames with no keys pressed.
            Assert.NotEqual(x0, CInt(g("ch_Jiki1_1_Px")))
        End Using
    End Sub

    ' The ship's place on frames 300 to 340 of stage 1, flown left and right.
    Private Shared Function Path(ByVal g As Game, ByVal fly As Boolean) As List(Of Point)
        Do While CInt(g("m_Back_No")) <> 1
            g.Tick()
        Loop
        g.TickTo(300)
        Dim p As New List(Of Point)
        For k As Integer = 0 To 40
            If fly And k = 5 Then g.KeyDown(Keys.Left)
            If fly And k = 20 Then g.KeyDown(Keys.Right)
            If fly And k = 30 Then g.KeyUp(Keys.Right)
            g.Tick()
            p.Add(New Point(CInt(g("ch_Jiki1_1_Px")), CInt(g("ch_Jiki1_1_Py"))))
        Next
        Return p
    End Function

    <Fact>
    Public Sub J11_ReplayPlaysBackTheRecordedPath()
        Using g As New Game()
            g.F.RePlayMemoryToolStripMenuItem.PerformClick()
            Dim recorded = Path(g, True)
            ' More than 10 distinct X values show that the recorded run really moved the ship.
            Assert.True(recorded.Select(Function(p) p.X).Distinct().Count() > 10)
            ' Replay starts from the title (m_Back_No 0), and Path then waits for stage 1 again,
            ' so both paths cover the same frames and must match point for point.
            g.F.RePlayStartToolStripMenuItem.PerformClick()
            Assert.Equal(0, CInt(g("m_Back_No")))
            Assert.Equal(recorded, Path(g, False))
        End Using
    End Sub

    <Fact>
    Public Sub J12_BgmStopsAndRestarts()
        Using g As New Game()
            ' Toggling the BGM must not throw either way, and the first click leaves the item
            ' unchecked.
            Assert.Null(Record.Exception(Sub() g.F.BgmToolStripMenuItem.PerformClick()))
            Assert.False(g.F.BgmToolStripMenuItem.Checked)
            Assert.Null(Record.Exception(Sub() g.F.BgmToolStripMenuItem.PerformClick()))
        End Using
    End Sub
End Class
