''' <summary>
''' Drives a Game through stages frame by frame, with Tick, TickTo and menu clicks, and reads or
''' sets its state by name through Arr and the indexer. Each test then checks either those values or
''' the colour of pixels on the drawn screen against Game.ColourOf for the sprite picture expected
''' there. Centres and LaserLengths gather positions and lengths that several checks compare. Every
''' Game is held in a Using block, so each scenario starts from a fresh instance.
''' </summary>
Public Class EnemyTests
    ' The centres of the active enemies 0 to 54, as they stand before the next frame is drawn.
    Private Shared Function Centres(ByVal g As Game) As List(Of Integer())
        Dim act = g.Arr("ch_Teki1_1_Active"), px = g.Arr("ch_Teki1_1_Px"), py = g.Arr("ch_Teki1_1_Py")
        Dim list As New List(Of Integer())
        For i As Integer = 0 To 54
            ' Px and Py hold the corner, so adding 15 gives the centre; a Px of 100 puts the
            ' centre at x 115.
            Dim x As Integer = CInt(px.GetValue(i)) + 15, y As Integer = CInt(py.GetValue(i)) + 15
            ' The 550 by 720 bounds keep GetPixel on the screen, so enemies still off the canvas
            ' are left out.
            If CInt(act.GetValue(i)) = 1 And x >= 0 And x < 550 And y >= 0 And y < 720 Then list.Add({i, x, y})
        Next
        Return list
    End Function

    <Fact>
    Public Sub J5_WaveEnemyShowsOnTheCanvasAtItsPlace()
        Using g As New Game()
            g.Stage1()
            g.TickTo(460)
            Dim before = Centres(g)
            Assert.NotEmpty(before)
            g.Tick()
            For Each e In before
                ' The test expects the wave visible at frame 460 to use only slots 0 to 6.
                Assert.InRange(e(0), 0, 6)
                ' Positions taken before the Tick are the ones the drawn frame should show.
                Assert.Equal(Game.ColourOf(g.F.picTeki1_0_1).ToArgb(), g.Screen().GetPixel(e(1), e(2)).ToArgb())
            Next
        End Using
        ' A turret that has stood below the 70 line for 100 frames turns its body to face the ship.
        Using g As New Game()
            g.Stage1()
            Dim act = g.Arr("ch_Teki1_1_Active"), py = g.Arr("ch_Teki1_1_Py"), px = g.Arr("ch_Teki1_1_Px")
            ' below(i) counts the frames in a row that slot i has been active at Py 70 or more; t
            ' stays -1 until some slot reaches 100.
            Dim below(165) As Integer, t As Integer = -1
            Do While t < 0 And g.Time < 3200
                g.Tick()
                For i As Integer = 126 To 165
                    ' Any frame that is inactive or above the line resets the streak to 0.
                    below(i) = If(CInt(act.GetValue(i)) = 1 And CInt(py.GetValue(i)) >= 70, below(i) + 1, 0)
                    If below(i) = 100 Then t = i
                Next
            Loop
            ' The ship centre is offset by 30 and 25 and the turret centre by 15. With the ship
            ' straight below, Atan2 gives 90 degrees and the aim is 0.
            Dim aim As Double = Math.Atan2(CInt(g("ch_Jiki1_1_Py")) + 25 - (CInt(py.GetValue(t)) + 15), CInt(g("ch_Jiki1_1_Px")) + 30 - (CInt(px.GetValue(t)) + 15)) * 180 / Math.PI - 90
            ' Rot1_2 must lie within 3 degrees of that aim.
            Assert.InRange(CInt(g.Arr("ch_Teki1_1_Rot1_2").GetValue(t)), aim - 3, aim + 3)
        End Using
    End Sub

    <Fact>
    Public Sub HitEnemyCountsDownDropsAnItemThenScores()
        Using g As New Game()
            g.Stage1()
            g.TickTo(460)
            Dim e = Centres(g)(0)
            Dim i As Integer = e(0), kills As Integer = CInt(g("m_Gekituisuu"))
            ' Setting BonBon for the slot starts its destruction sequence; the enemy then stays
            ' active for 18 frames.
            g.Arr("ch_Teki1_1_BonBon").SetValue(1, i)
            g.Tick(18)
            Assert.Equal(1, CInt(g.Arr("ch_Teki1_1_Active").GetValue(i)))
            ' The dropped item sits in the item row for the same slot, column 0.
            Assert.Equal(1, CInt(g.Arr("ch_Item1_1_Active").GetValue(i, 0)))
            ' The item's x is the enemy centre less 16, exactly.
            Assert.Equal(e(1) - 16, CInt(g.Arr("ch_Item1_1_x").GetValue(i, 0)))
            ' y only needs to fall between 8 above and 2 below the centre.
            Assert.InRange(CInt(g.Arr("ch_Item1_1_y").GetValue(i, 0)), e(2) - 8, e(2) + 2)
            Dim score As Integer = CInt(g("m_Score"))
            ' Four more frames, 22 after BonBon in all, remove the enemy, add at least 32 to the
            ' score and raise m_Gekituisuu by one.
            g.Tick(4)
            Assert.Equal(0, CInt(g.Arr("ch_Teki1_1_Active").GetValue(i)))
            Assert.True(CInt(g("m_Score")) >= score + 32)
            Assert.Equal(kills + 1, CInt(g("m_Gekituisuu")))
        End Using
    End Sub

    <Fact>
    Public Sub Slot54ComesDownIntoTheField()
        Using g As New Game()
            g.Stage1()
            g.TickTo(3000)
            Assert.Equal(1, CInt(g.Arr("ch_Teki1_1_Active").GetValue(54)))
            ' By frame 3000 slot 54 must be active with its Py between 0 and 720.
            Assert.InRange(CInt(g.Arr("ch_Teki1_1_Py").GetValue(54)), 0, 720)
        End Using
    End Sub

    <Fact>
    Public Sub J5_EnemyBulletShowsAndHitsTheShip()
        Using g As New Game()
            g.Stage1()
            g.TickTo(300)
            ' The active, x and y arrays are parallel two-dimensional tables indexed by enemy and
            ' then by bullet; a bullet's centre is its corner plus 5.
            Dim act = g.Arr("ch_Teki1_1_V_En_Val1_1_0_active"), bx = g.Arr("ch_Teki1_1_V_En_Val1_1_0_x"), by = g.Arr("ch_Teki1_1_V_En_Val1_1_0_y")
            Dim drawn As Integer = 0
            ' Frames are stepped until the ship's BonBon is set or frame 700 is reached.
            Do While CInt(g("ch_Jiki1_1_BonBon")) = 0 And g.Time < 700
                Dim shown As New List(Of Point)
                For i As Integer = 0 To act.GetUpperBound(0)
                    For j As Integer = 0 To act.GetUpperBound(1)
                        Dim p As New Point(CInt(bx.GetValue(i, j)) + 5, CInt(by.GetValue(i, j)) + 5)
                        If CInt(act.GetValue(i, j)) = 1 And p.X >= 0 And p.X < 550 And p.Y >= 0 And p.Y < 720 Then shown.Add(p)
                    Next
                Next
                g.Tick()
                ' Only visible bullets whose pre-tick centre shows the picZ_Val_02 colour after
                ' the tick are counted.
                drawn += shown.Where(Function(p) g.Screen().GetPixel(p.X, p.Y).ToArgb() = Game.ColourOf(g.F.picZ_Val_02).ToArgb()).Count()
            Loop
            Assert.True(drawn > 0)
            ' The ship was hit by a bullet inside its hit box.
            Dim jx As Integer = CInt(g("ch_Jiki1_1_Px")), jy As Integer = CInt(g("ch_Jiki1_1_Py"))
            Dim inBox As Boolean = False
            For i As Integer = 0 To act.GetUpperBound(0)
                For j As Integer = 0 To act.GetUpperBound(1)
                    Dim x As Integer = CInt(bx.GetValue(i, j)) + 5, y As Integer = CInt(by.GetValue(i, j)) + 5
                    ' The hit box runs from jx+20 to jx+30 across and from jy+30 to jy+70 down, a
                    ' 10 by 40 area.
                    If CInt(act.GetValue(i, j)) = 1 And x >= jx + 20 And x <= jx + 30 And y >= jy + 30 And y <= jy + 70 Then inBox = True
                Next
            Next
            Assert.True(inBox)
        End Using
        ' Stage 3's fifth ring, at an enemy's count 25, goes out in slots 36 to 44.
        Using g As New Game()
            g.F.Stage3ToolStripMenuItem.PerformClick()
            Dim cnt = g.Arr("ch_Teki1_1_V_En_Val1_1_0_cnt"), act = g.Arr("ch_Teki1_1_V_En_Val1_1_0_active")
            Dim i As Integer = -1
            Do While i < 0 And g.Time < 3200
                g.Tick()
                ' The position of the first count equal to 25 is used as the enemy row of the
                ' active table.
                i = Array.IndexOf(cnt.Cast(Of Integer)().ToArray(), 25)
            Loop
            ' All nine slots, 36 to 44, must be active at that count.
            For j As Integer = 36 To 44
                Assert.Equal(1, CInt(act.GetValue(i, j)))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub BossExplosionParticlesAreDrawn()
        Using g As New Game()
            g.Stage1()
            g.TickTo(3200)
            ' At frame 3200 the test expects slot 55 to be active.
            Assert.Equal(1, CInt(g.Arr("ch_Teki1_1_Active").GetValue(55)))
            g.Arr("ch_Teki1_1_BonBon").SetValue(1, 55)
            g.Tick(19)
            Dim act = g.Arr("ch_Teki1_1_55_Bakuhatuen1_1_0_active"), px = g.Arr("ch_Teki1_1_55_Bakuhatuen1_1_0_x"), py = g.Arr("ch_Teki1_1_55_Bakuhatuen1_1_0_y")
            Dim canvas As New Bitmap(550, 720)
            ' DisplayImage is given a blank 550 by 720 bitmap, whose pixels are then read at each
            ' particle's x and y with no centre offset.
            g.Invoke("DisplayImage", canvas)
            Dim seen As Integer = 0
            For i As Integer = 0 To act.GetUpperBound(0)
                Dim x As Integer = CInt(px.GetValue(i)), y As Integer = CInt(py.GetValue(i))
                If CInt(act.GetValue(i)) = 1 And x >= 0 And x < 550 And y >= 0 And y < 720 Then
                    If canvas.GetPixel(x, y).ToArgb() = Game.ColourOf(g.F.picZbak5b).ToArgb() Then seen += 1
                End If
            Next
            Assert.True(seen > 0)
            ' After 19 plus 3 frames, the same 22 as a normal enemy, slot 55 is cleared.
            g.Tick(3)
            Assert.Equal(0, CInt(g.Arr("ch_Teki1_1_Active").GetValue(55)))
        End Using
    End Sub

    ' The laser's length on each of 46 frames from its start: it grows by 40 a frame and starts
    ' again every 23 frames.
    Private Shared Function LaserLengths(ByVal g As Game, ByVal name As String) As List(Of Integer)
        ' Ticks until the laser turns active, so the 46 samples begin at its first frame and cover
        ' two 23-frame cycles.
        Do While CInt(g(name & "_Active")) = 0
            g.Tick()
        Loop
        Dim lengths As New List(Of Integer)
        For k As Integer = 1 To 46
            lengths.Add(CInt(g(name & "_acnt")))
            g.Tick()
        Next
        Return lengths
    End Function

    <Fact>
    Public Sub BossLaser1_6_2GrowsDrawsAndExpiresAs1_6_0Does()
        Using g As New Game()
            g.F.Stage6ToolStripMenuItem.PerformClick()
            g.KeyDown(Keys.I)
            g.TickTo(3140)
            Dim first = LaserLengths(g, "ch_Teki1_1_E55_B_Laser1_6_0")
            Dim second = LaserLengths(g, "ch_Teki1_1_E55_B_Laser1_6_2")
            ' The second laser is sampled right after the first, so equal lists mean the same
            ' growth and restart pattern.
            Assert.Equal(first, second)
            ' Growing by 40 from 0 over 23 frames peaks at 22 times 40, which is 880.
            Assert.Equal(880, second.Max())
            ' Waits until Px is at least -30 and acnt at least 200, so the sampled point falls
            ' inside the laser and on the canvas.
            Do While CInt(g("ch_Teki1_1_E55_B_Laser1_6_2_Px")) < -30 Or CInt(g("ch_Teki1_1_E55_B_Laser1_6_2_acnt")) < 200
                g.Tick()
            Loop
            Dim canvas As New Bitmap(550, 720)
            g.Invoke("DisplayImage", canvas)
            ' x is 45 right of Px and y is halfway down the current length; an acnt of 200 puts y
            ' at Py+100.
            Dim x As Integer = CInt(g("ch_Teki1_1_E55_B_Laser1_6_2_Px")) + 45, y As Integer = CInt(g("ch_Teki1_1_E55_B_Laser1_6_2_Py")) + CInt(g("ch_Teki1_1_E55_B_Laser1_6_2_acnt")) \ 2
            Assert.Equal(Game.ColourOf(g.F.picLaser0_0_1).ToArgb(), canvas.GetPixel(x, y).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub Lasers1_6_4And1_6_5DoNotHitAShipLeavingTheTopLeft()
        Using g As New Game()
            ' The ship is placed at x 0 and 30 above the top, without starting any stage.
            g("ch_Jiki1_1_Px") = 0
            g("ch_Jiki1_1_Py") = -30
            ' Each laser's move routine is called once directly, and neither may set the ship's
            ' BonBon.
            g.Invoke("MoveTeki1_1_E55_B_Laser1_6_4")
            g.Invoke("MoveTeki1_1_E55_B_Laser1_6_5")
            Assert.Equal(0, CInt(g("ch_Jiki1_1_BonBon")))
        End Using
    End Sub

    <Fact>
    Public Sub BossTwinShotSwingsBackOnItsOwnCount()
        Using g As New Game()
            g.F.Stage2ToolStripMenuItem.PerformClick()
            g.Arr("ch_Teki1_1_55_V36_TW_Val0_0_0_active").SetValue(1, 0)
            g.Arr("ch_Teki1_1_55_V36_TW_Val0_0_0_x").SetValue(275, 0)
            g.Arr("ch_Teki1_1_55_V36_TW_Val0_0_0_y").SetValue(300, 0)
            g.Arr("ch_Teki1_1_55_V36_TW_Val0_0_0_drt").SetValue(10, 0)
            ' One bullet is placed mid-field with drt 10 and dr 1.0.
            g.Arr("ch_Teki1_1_55_V36_TW_Val0_0_0_dr").SetValue(1.0, 0)
            ' A different drt is put in the neighbouring _0_0_1 array, so the check depends on
            ' _0_0_0 reading its own count.
            g.Arr("ch_Teki1_1_55_V36_TW_Val0_0_1_drt").SetValue(18, 0)
            For k As Integer = 1 To 10
                g.Invoke("MoveTeki1_1_55_V36_TW_Val0_0_0")
            Next
            ' After ten moves, dr must be back to 1.0 to nine decimal places.
            Assert.Equal(1.0, CDbl(g.Arr("ch_Teki1_1_55_V36_TW_Val0_0_0_dr").GetValue(0)), 9)
        End Using
    End Sub
End Class
