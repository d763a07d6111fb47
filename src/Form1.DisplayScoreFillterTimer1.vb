' Draws one game frame per Timer1 tick and then advances the game state. Timer1_Tick creates a
' fresh bitmap and passes it through a fixed chain of Display routines, where each later call
' paints over the earlier ones. DisplayScore adds the score and game-over text. DisplayFillter
' overlays a translucent background, hands the bitmap to the picture boxes and can blend a zoomed,
' jittered copy back onto it. The tick then disposes the previous frame images, increments
' m_GameTime and runs the Move and Set routines. m_GameTime, m_Back_No, m_Game_Level and
' ch_Teki1_1_Py are the shared state that decide which stage logic and enemy patterns run on each
' tick.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws text overlays onto the frame bitmap. Nothing is drawn while m_GameTime is below 201.
    ''' Each block creates its own Font, brushes and Graphics and disposes them before it ends, so
    ''' no GDI+ objects outlive the call.
    ''' </summary>
    Public Sub DisplayScore(ByVal CanvasWork As Bitmap)
        If m_GameTime >= 201 Then
            ' The GAME OVER banner depends only on ch_Jiki1_1_Active being 2 or more. It is drawn
            ' even when m_Score_On is off.
            If ch_Jiki1_1_Active >= 2 Then
                Dim V_Random As New Random()
                Dim myFont As New Font("Geneva", 24, FontStyle.Bold)
                Dim myBrush As New SolidBrush(Color.Yellow)
                ' Next(10) returns 0 to 9, so each axis moves by -9 to +9 on every frame. The text
                ' therefore shakes around (172, 330), with x ranging from 163 to 181 and y from
                ' 321 to 339. The Random is re-created on each call.
                Dim drawPoint As New Point(172 + V_Random.Next(10) - V_Random.Next(10), 330 + V_Random.Next(10) - V_Random.Next(10))
                Dim myGraphics As Graphics = Graphics.FromImage(CanvasWork)
                myGraphics.DrawString("GAME OVER", myFont, myBrush, drawPoint)
                myGraphics.Dispose()
                myBrush.Dispose()
                myFont.Dispose()
            End If
            ' The three m_Jiki_No branches differ only in text colour. Any other m_Jiki_No value
            ' draws no score line at all.
            If m_Score_On = 1 Then
                If m_Jiki_No = 1 Then 'GIRL
                    Dim myFont As New Font("Geneva", 6, FontStyle.Bold)
                    Dim myBrush As New SolidBrush(Color.Yellow)
                    Dim drawPoint As New Point(2, 2)
                    Dim myGraphics As Graphics = Graphics.FromImage(CanvasWork)
                    ' Str puts a leading space in front of non-negative numbers, so a score of
                    ' 1200 is shown as "SCORE :  1200" with two spaces after the colon.
                    myGraphics.DrawString("SCORE : " & Str(m_Score), myFont, myBrush, drawPoint)
                    Dim myBrush2 As New SolidBrush(Color.Yellow)
                    Dim drawPoint2 As New Point(135, 2)
                    ' The high score is drawn at x = 135 on the same top row, using the same
                    ' 6-point font.
                    myGraphics.DrawString("HISCORE : " & Str(m_HiScore), myFont, myBrush2, drawPoint2)
                    myGraphics.Dispose()
                    myBrush2.Dispose()
                    myBrush.Dispose()
                    myFont.Dispose()
                End If

                If m_Jiki_No = 2 Then 'MAYUMI
                    Dim myFont As New Font("Geneva", 6, FontStyle.Bold)
                    Dim myBrush As New SolidBrush(Color.OrangeRed)
                    Dim drawPoint As New Point(2, 2)
                    Dim myGraphics As Graphics = Graphics.FromImage(CanvasWork)
                    myGraphics.DrawString("SCORE : " & Str(m_Score), myFont, myBrush, drawPoint)
                    Dim myBrush2 As New SolidBrush(Color.OrangeRed)
                    Dim drawPoint2 As New Point(135, 2)
                    myGraphics.DrawString("HISCORE : " & Str(m_HiScore), myFont, myBrush2, drawPoint2)
                    myGraphics.Dispose()
                    myBrush2.Dispose()
                    myBrush.Dispose()
                    myFont.Dispose()
                End If

                If m_Jiki_No = 3 Then 'KATSUMI
                    Dim myFont As New Font("Geneva", 6, FontStyle.Bold)
                    Dim myBrush As New SolidBrush(Color.Cyan)
                    Dim drawPoint As New Point(2, 2)
                    Dim myGraphics As Graphics = Graphics.FromImage(CanvasWork)
                    myGraphics.DrawString("SCORE : " & Str(m_Score), myFont, myBrush, drawPoint)
                    Dim myBrush2 As New SolidBrush(Color.Cyan)
                    Dim drawPoint2 As New Point(135, 2)
                    myGraphics.DrawString("HISCORE : " & Str(m_HiScore), myFont, myBrush2, drawPoint2)
                    myGraphics.Dispose()
                    myBrush2.Dispose()
                    myBrush.Dispose()
                    myFont.Dispose()
                End If

            End If

        End If
    End Sub
    ''' <summary>
    ''' Applies the translucent background overlay, publishes the finished bitmap to the on-screen
    ''' picture boxes and optionally blends a scaled copy of the frame back onto itself. Timer1_Tick
    ''' calls this method last among the Display routines, after it has saved the old images for
    ''' disposal.
    ''' </summary>
    Public Sub DisplayFillter(ByVal CanvasWork As Bitmap)

        Dim V_Graphics As Graphics


        If m_Filter_On = 1 Then
            ' The ColorMatrix starts as identity, so RGB passes through unchanged while Matrix33
            ' scales alpha to 40%. picBack2_0_0 is therefore painted at 40% opacity over
            ' everything already on the canvas.
            Dim V_ColorMatrix As New ColorMatrix()
            V_ColorMatrix.Matrix00 = 1
            V_ColorMatrix.Matrix11 = 1
            V_ColorMatrix.Matrix22 = 1
            V_ColorMatrix.Matrix33 = 0.4
            V_ColorMatrix.Matrix44 = 1
            Dim V_ImageAttributes As New ImageAttributes()
            V_ImageAttributes.SetColorMatrix(V_ColorMatrix)

            ' The two destination rectangles are stacked, the first ending exactly where the
            ' second begins at ch_Back0_0_9_Py. Together they cover Py - B480 to Py + B480, so one
            ' B480-tall tile is always present across the visible area while Py moves between 0
            ' and B480.
            Dim V_Rectangle1 As New Rectangle(ch_Back0_0_9_Px, ch_Back0_0_9_Py - B480, B270, B480)
            Dim V_Rectangle2 As New Rectangle(ch_Back0_0_9_Px, ch_Back0_0_9_Py, B270, B480)
            V_Graphics = Graphics.FromImage(CanvasWork)
            V_Graphics.DrawImage(Me.picBack2_0_0.Image, V_Rectangle1, 0, 0, B270, B480, GraphicsUnit.Pixel, V_ImageAttributes)
            V_Graphics.DrawImage(Me.picBack2_0_0.Image, V_Rectangle2, 0, 0, B270, B480, GraphicsUnit.Pixel, V_ImageAttributes)
            V_Graphics.Dispose()
            V_ImageAttributes.Dispose()

        End If

        ' The picture box receives a reference to CanvasWork itself. Any later drawing into
        ' CanvasWork during this call therefore also changes what PicOnScreen1 shows.
        PicOnScreen1.Image = CanvasWork

        If igs1_1 = 2 Then
            ' RotateFlip rotates the bitmap in place, which also swaps its width and height.
            ' CanvasWork itself is rotated, and so is anything later drawn from PicOnScreen1.Image
            ' or shown in picOnScreen2.
            PicOnScreen1.Image.RotateFlip(RotateFlipType.Rotate90FlipNone)
        End If

        ' With igs1_1 = 5 both picture boxes display the same bitmap object. Timer1_Tick relies on
        ' this when it avoids disposing that bitmap twice.
        If igs1_1 = 5 Then
            picOnScreen2.Image = CanvasWork
            picOnScreen2.Visible = True
            picOnScreen2.Enabled = True
        Else
            picOnScreen2.Visible = False
            picOnScreen2.Enabled = False
        End If

        If m_Di_Blend_On = 1 Then
            Dim V_Random As Random
            Dim Im_Graphics As Graphics
            ' On_Cnt runs from 1 to 51 and then wraps to 0. On counts 11 to 20 the offsets grow by
            ' 55 and 72 on each tick, for a total of 550 and 720. Counts 31 to 40 undo those
            ' steps, so the zoom pulses out and back once in each 51-tick cycle.
            On_Cnt += 1
            If On_Cnt >= 11 And On_Cnt <= 20 Then
                On_Px += 55
                On_Py += 72
            End If
            If On_Cnt >= 31 And On_Cnt <= 40 Then
                On_Px -= 55
                On_Py -= 72
            End If
            If On_Cnt >= 51 Then
                On_Cnt = 0
            End If
            V_Random = New Random()
            Dim V_ColorMatrix As New ColorMatrix()
            V_ColorMatrix.Matrix00 = 1
            V_ColorMatrix.Matrix11 = 1
            V_ColorMatrix.Matrix22 = 1
            ' Any m_Blend_Level other than 1 to 3 leaves Matrix33 at its identity value of 1, so
            ' the copy is drawn fully opaque.
            If m_Blend_Level = 1 Then
                V_ColorMatrix.Matrix33 = 0.3
            End If
            If m_Blend_Level = 2 Then
                V_ColorMatrix.Matrix33 = 0.4
            End If
            If m_Blend_Level = 3 Then
                V_ColorMatrix.Matrix33 = 0.5
            End If
            V_ColorMatrix.Matrix44 = 1
            Dim V_ImageAttributes As New ImageAttributes()
            V_ImageAttributes.SetColorMatrix(V_ColorMatrix)
            ' x starts at -10 - On_Px/2 and the width adds 20 + On_Px, so the enlarged copy stays
            ' centred and overhangs both sides equally. With On_Px = 550, x is about -285 and the
            ' width is B270 + 570, so the copy runs from -285 to B270 + 285, before a jitter of
            ' ±9. The Double result is rounded when it is converted to Integer.
            Dim V_Rectangle As New Rectangle(-10 - 0.5 * On_Px + V_Random.Next(10) - V_Random.Next(10), -10 - 0.5 * On_Py + V_Random.Next(10) - V_Random.Next(10), B270 + 20 + On_Px, B480 + 20 + On_Py)
            Im_Graphics = Graphics.FromImage(CanvasWork)
            Im_Graphics.DrawImage(PicOnScreen1.Image, V_Rectangle, 0, 0, B270, B480, GraphicsUnit.Pixel, V_ImageAttributes)
            Im_Graphics.Dispose()

            If igs1_1 = 5 Then
                ' The On2_ counters follow the same 51-tick cycle as On_Cnt but keep their own
                ' phase. They only advance while igs1_1 is 5.
                On2_Cnt += 1
                If On2_Cnt >= 11 And On2_Cnt <= 20 Then
                    On2_Px += 55
                    On2_Py += 72
                End If
                If On2_Cnt >= 31 And On2_Cnt <= 40 Then
                    On2_Px -= 55
                    On2_Py -= 72
                End If
                If On2_Cnt >= 51 Then
                    On2_Cnt = 0
                End If
                Dim V_Random2 As New Random()

                Dim V_ColorMatrix2 As New ColorMatrix()
                V_ColorMatrix2.Matrix00 = 1
                V_ColorMatrix2.Matrix11 = 1
                V_ColorMatrix2.Matrix22 = 1
                If m_Blend_Level = 1 Then
                    V_ColorMatrix2.Matrix33 = 0.3
                End If
                If m_Blend_Level = 2 Then
                    V_ColorMatrix2.Matrix33 = 0.4
                End If
                If m_Blend_Level = 3 Then
                    V_ColorMatrix2.Matrix33 = 0.5
                End If
                V_ColorMatrix2.Matrix44 = 1
                Dim V_ImageAttributes2 As New ImageAttributes()
                V_ImageAttributes2.SetColorMatrix(V_ColorMatrix2)
                Dim V_Rectangle2 As New Rectangle(-10 - 0.5 * On2_Px + V_Random2.Next(10) - V_Random2.Next(10), -10 - 0.5 * On2_Py + V_Random2.Next(10) - V_Random2.Next(10), B270 + 20 + On2_Px, B480 + 20 + On2_Py)
                Dim Im_Graphics2 As Graphics = Graphics.FromImage(CanvasWork)
                Im_Graphics2.DrawImage(picOnScreen2.Image, V_Rectangle2, 0, 0, B270, B480, GraphicsUnit.Pixel, V_ImageAttributes)
                Im_Graphics2.Dispose()
                V_ImageAttributes2.Dispose()


            End If
            ' These attributes are disposed only after the optional second pass has finished.
            V_ImageAttributes.Dispose()

        End If



    End Sub

    ''' <summary>
    ''' Main game loop that runs once per timer interval. It draws the current state first, then
    ''' advances m_GameTime and updates movement, stage progression and the enemy pattern spawners.
    ''' The drawing pass therefore uses the pre-increment time, while all the update calls see the
    ''' new value.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' A new bitmap is created on every tick. Its ownership passes to the picture boxes in
        ' DisplayFillter, and the previous frame's bitmaps are disposed further down.
        Dim CanvasWork As New Bitmap(B270, B480)
        ' Kabegami_Change runs only on the tick where m_GameTime equals 1. That happens again
        ' after every stage switch that resets the time to 0 or -400.
        If m_GameTime = 1 Then
            Kabegami_Change()
        End If
        If m_GameTime = ch_Teki1_1_Mem_MAX Then
            InitJiki1_1()
            InitData1_1()
        End If
        ' Entering stage 1 clears the score and the four counters at m_GameTime 201. This is the
        ' same tick from which DisplayScore starts drawing.
        If m_Back_No = 1 And m_GameTime = 201 Then
            m_Score = 0
            m_Gekituisuu = 0
            m_Itemusuu = 0
            m_CoinItemusuu = 0
            m_Totalsuu = 0
        End If
        ' The call order is the paint order, so each routine draws over all the earlier ones.
        ' DisplayJikiSelect and DisplayTitle come after DisplayScore so that they cover the score
        ' text.
        DisplayBack(CanvasWork)
        DisplayTekiHou(CanvasWork)
        DisplayTeki1_1_55_Laser(CanvasWork)
        DisplayTeki1_1(CanvasWork)
        DisplayTekiBakuhatu(CanvasWork)
        DisplayImage(CanvasWork)
        DisplayJikiBladeCirecle(CanvasWork)
        DisplayItem(CanvasWork)
        DisplayJikiShot(CanvasWork)
        DisplayJiki(CanvasWork)
        DisplayJbk(CanvasWork)
        DisplayLock_Laser_Hahen(CanvasWork)
        DisplayText(CanvasWork)
        DisplayScore(CanvasWork)

        DisplayJikiSelect(CanvasWork)
        DisplayTitle(CanvasWork)
        ' The current images are captured before DisplayFillter replaces them, so the previous
        ' frame can be released afterwards.
        Dim OldImage1 As Image = PicOnScreen1.Image
        Dim OldImage2 As Image = picOnScreen2.Image
        DisplayFillter(CanvasWork)
        ' An old image is disposed only if neither box still shows it.
        If OldImage1 IsNot Nothing AndAlso OldImage1 IsNot PicOnScreen1.Image AndAlso OldImage1 IsNot picOnScreen2.Image Then OldImage1.Dispose()
        ' The OldImage2 IsNot OldImage1 test prevents a second Dispose when igs1_1 was 5 on the
        ' last tick and both boxes held the same bitmap.
        If OldImage2 IsNot Nothing AndAlso OldImage2 IsNot OldImage1 AndAlso OldImage2 IsNot PicOnScreen1.Image AndAlso OldImage2 IsNot picOnScreen2.Image Then OldImage2.Dispose()
        m_GameTime += 1

        MoveBack0_0_0()

        MoveJbk1_1()

        MoveJiki1_1()
        MoveJiki1_1Shot1_1_3Wt1_1()
        MoveJiki1_1_Stb1_1_Shot1_1_3Wt1_1()
        MoveJiki1_1Shot1_1_5Wt1_1()
        MoveJiki1_1_Stb1_1_Shot1_1_5Wt1_1()
        MoveJiki1_1Shot1_1_7Wt1_1()
        MoveJiki1_1_Stb1_1_Shot1_1_7Wt1_1()
        PutJiki1_1_Lock1_1()
        MoveJiki1_1_Ray1_1()
        MoveJiki1_1_Stb1_1_RayShot1_1()
        MoveJiki1_1_Bakuhatuen1_1_0()
        AutoPlay_Jiki1_1()
        RePlay_Jiki1_1()
        Put_Ptn_Teki_No_01_01()

        ' Version 0 alternates between two stages. Stage 0 runs until time 701 and then switches
        ' to stage 1 at time 0. Stage 1 runs until 4400 and then returns to stage 0 at -400, so
        ' later visits to stage 0 last 1101 ticks. The high score follows the score only inside
        ' these branches.
        If m_Versio_No = 0 Then
            If m_Back_No = 0 Then
                If m_Score > m_HiScore Then
                    m_HiScore = m_Score
                End If
                If m_GameTime >= 701 Then
                    m_Back_No = 1
                    m_GameTime = 0
                End If
            End If

            If m_Back_No = 1 Then
                If m_Score > m_HiScore Then
                    m_HiScore = m_Score
                End If
                If m_GameTime >= 4400 Then
                    m_GameTime = -400
                    m_Back_No = 0
                End If
            End If

        End If

        ' Version 1 runs stage 0 until 701, then stages 1 to 6 for 4400 ticks each, then stage 7
        ' for 8500 ticks before wrapping back to stage 0 at -400. For example, stage 3 moves on to
        ' stage 4 on the tick where the time reaches 4400.
        If m_Versio_No = 1 Then
            If m_Back_No = 0 Then
                If m_Score > m_HiScore Then
                    m_HiScore = m_Score
                End If
                If m_GameTime >= 701 Then
                    m_Back_No = 1
                    m_GameTime = 0
                End If
            End If

            If m_Back_No >= 1 And m_Back_No <= 6 Then
                If m_Score > m_HiScore Then
                    m_HiScore = m_Score
                End If
                If m_GameTime >= 4400 Then
                    m_Back_No += 1
                    m_GameTime = 0
                End If
            End If

            If m_Back_No = 7 Then
                If m_Score > m_HiScore Then
                    m_HiScore = m_Score
                End If
                If m_GameTime >= 8500 Then
                    m_GameTime = -400
                    m_Back_No = 0
                End If
            End If

        End If
        ' The enemy slots are updated one at a time in this fixed order. Some slots are addressed
        ' through named constants rather than literal indexes.
        MoveTeki1_1(0)
        MoveTeki1_1(1)
        MoveTeki1_1(2)
        MoveTeki1_1(3)
        MoveTeki1_1(4)
        MoveTeki1_1(5)
        MoveTeki1_1(6)
        MoveTeki1_1(7)
        MoveTeki1_1(8)
        MoveTeki1_1(9)
        MoveTeki1_1(10)
        MoveTeki1_1(11)
        MoveTeki1_1(12)
        MoveTeki1_1(13)
        MoveTeki1_1(14)
        MoveTeki1_1(15)
        MoveTeki1_1(16)
        MoveTeki1_1(17)
        MoveTeki1_1(18)
        MoveTeki1_1(19)
        MoveTeki1_1(20)
        MoveTeki1_1(21)
        MoveTeki1_1(22)
        MoveTeki1_1(23)
        MoveTeki1_1(24)
        MoveTeki1_1(25)
        MoveTeki1_1(26)
        MoveTeki1_1(27)
        MoveTeki1_1(28)
        MoveTeki1_1(29)
        MoveTeki1_1(30)
        MoveTeki1_1(31)
        MoveTeki1_1(32)
        MoveTeki1_1(33)
        MoveTeki1_1(34)
        MoveTeki1_1(35)
        MoveTeki1_1(36)
        MoveTeki1_1(37)
        MoveTeki1_1(38)
        MoveTeki1_1(ch_Lock_Layer_Ob_0_0_5_MAX)
        MoveTeki1_1(40) 'APPEAR STOP LINE ON/OFF V24
        MoveTeki1_1(41)
        MoveTeki1_1(42)
        MoveTeki1_1(43)
        MoveTeki1_1(44)
        MoveTeki1_1(45)
        MoveTeki1_1(52)
        MoveTeki1_1(54)

        MoveTeki1_1(126)
        MoveTeki1_1(127)
        MoveTeki1_1(ch_Teki1_1_55_Bakuhatuen1_1_0_MAX)


        MoveTeki1_1(129) 'STAGE_BOSS_BAKUHATSU_CIRECLE_FEAR
        MoveTeki1_1(130) 'STAGE_BOSS_BAKUHATSU_CIRECLE_FEAR
        MoveTeki1_1(136)
        MoveTeki1_1(137)
        MoveTeki1_1(138)
        MoveTeki1_1(139)
        MoveTeki1_1(140)
        MoveTeki1_1(146)
        MoveTeki1_1(147)
        MoveTeki1_1(148)
        MoveTeki1_1(149)
        MoveTeki1_1(150)
        MoveTeki1_1(156)
        MoveTeki1_1(157)
        MoveTeki1_1(158)
        MoveTeki1_1(159)
        MoveTeki1_1(ch_Jiki1_1_Bakuhatuen1_1_0_MAX)
        MoveTeki1_1(55)
        ' These calls update the two Bakuhatuen groups once all the individual enemy slots have
        ' moved.
        MoveTeki1_1_Bakuhatuen1_1_0()
        MoveTeki1_1_55_Bakuhatuen1_1_0()
        Dim V_TekiV_Index As Integer
        If m_Game_Level >= 1 Then
            ' A slot can fire only while m_GameTime is between ch_Teki1_1_Mem_MAX and 3200 and its
            ' Py lies between 100 and B480 - 100. The Move call below runs on every tick, so shots
            ' that were already created keep moving after the window closes.
            For V_TekiV_Index = 0 To ch_Teki1_1_MAX
                If m_GameTime >= ch_Teki1_1_Mem_MAX And m_GameTime <= 3200 And (ch_Teki1_1_Py(V_TekiV_Index) >= 100 And ch_Teki1_1_Py(V_TekiV_Index) <= B480 - 100) Then
                    SetTeki1_1_V_En_Val1_1_0(V_TekiV_Index)
                End If
            Next
        End If
        MoveTeki1_1_V_En_Val1_1_0()
        ' This pattern runs on every stage except 0. It checks slots 0 to 125 and uses a looser Py
        ' band that starts at -20.
        If m_Back_No >= 1 Then
            If m_Game_Level >= 1 Then
                For V_TekiV_Index = 0 To 125
                    If m_GameTime >= ch_Teki1_1_Mem_MAX And m_GameTime <= 3200 And (ch_Teki1_1_Py(V_TekiV_Index) >= -20 And ch_Teki1_1_Py(V_TekiV_Index) <= B480 - 100) Then
                        SetTeki1_1_V1_10_Val0_0_0(V_TekiV_Index)
                    End If
                Next
            End If
            MoveTeki1_1_V1_10_Val0_0_0()
        End If

        ' Only even-numbered stages use the two V36 patterns, and only at level 2 or above. The
        ' patterns differ in their lower Py limits of 50 and 80.
        If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
            If m_Game_Level >= 2 Then
                For V_TekiV_Index = 0 To 125
                    If m_GameTime >= ch_Teki1_1_Mem_MAX And m_GameTime <= 3200 And (ch_Teki1_1_Py(V_TekiV_Index) >= 50 And ch_Teki1_1_Py(V_TekiV_Index) <= B480 - 100) Then
                        SetTeki1_1_V36_Val0_0_0(V_TekiV_Index)
                    End If
                Next
            End If
            MoveTeki1_1_V36_Val0_0_0()

            If m_Game_Level >= 2 Then
                For V_TekiV_Index = 0 To 125
                    If m_GameTime >= ch_Teki1_1_Mem_MAX And m_GameTime <= 3200 And (ch_Teki1_1_Py(V_TekiV_Index) >= 80 And ch_Teki1_1_Py(V_TekiV_Index) <= B480 - 100) Then
                        SetTeki1_1_V36_Val0_0_1(V_TekiV_Index)
                    End If
                Next
            End If
            MoveTeki1_1_V36_Val0_0_1()

        End If
        'Enemy1_1_55
        If m_GameTime >= 3030 Then
            ' Everything from here down to MoveItem1_1 runs only once m_GameTime is 3030 or more,
            ' and it concerns slot 55 alone. Spawning stops after 3800, while the Move calls keep
            ' running. Higher levels add more patterns: V6 and LW from level 1, TW from level 2,
            ' BW from level 3 and lasers from level 4.
            If m_Game_Level >= 1 Then
                If m_GameTime >= ch_Teki1_1_Mem_MAX And m_GameTime <= 3800 And (ch_Teki1_1_Py(55) >= -40 And ch_Teki1_1_Py(55) <= B480 - 100) Then
                    ' The stage sets overlap, so stage 2 gets all four V6 patterns while stages 1
                    ' and 3 get only the first pair.
                    If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Then
                        SetTeki1_1_55_V6_Val0_0_0()
                        SetTeki1_1_55_V6_Val0_0_1()
                    End If
                    If m_Back_No = 2 Or m_Back_No = 4 Then
                        SetTeki1_1_55_V6_Val0_0_2()
                        SetTeki1_1_55_V6_Val0_0_3()
                    End If
                End If
            End If
            If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Then
                MoveTeki1_1_55_V6_Val0_0_0()
                MoveTeki1_1_55_V6_Val0_0_1()
            End If
            If m_Back_No = 2 Or m_Back_No = 4 Then
                MoveTeki1_1_55_V6_Val0_0_2()
                MoveTeki1_1_55_V6_Val0_0_3()

            End If

            If m_Game_Level >= 1 Then
                If m_GameTime >= ch_Teki1_1_Mem_MAX And m_GameTime <= 3800 And (ch_Teki1_1_Py(55) >= 0 And ch_Teki1_1_Py(55) <= B480 - 30) Then
                    ' The LW pair is used on every stage from 1 to 7 except stage 6.
                    If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No = 5 Or m_Back_No = 7 Then
                        SetTeki1_1_55_V36_LW_Val0_0_0()
                        SetTeki1_1_55_V36_LW_Val0_0_1()
                    End If
                End If
            End If
            If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No = 5 Or m_Back_No = 7 Then
                MoveTeki1_1_55_V36_LW_Val0_0_0()
                MoveTeki1_1_55_V36_LW_Val0_0_1()
            End If

            If m_Game_Level >= 2 Then
                If m_GameTime >= ch_Teki1_1_Mem_MAX And m_GameTime <= 3800 And (ch_Teki1_1_Py(55) >= -30 And ch_Teki1_1_Py(55) <= B480 - 30) Then
                    ' Stages 6 and 7 add the second TW pair on top of the first.
                    If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 5 Or m_Back_No = 6 Or m_Back_No = 7 Then
                        SetTeki1_1_55_V36_TW_Val0_0_0()
                        SetTeki1_1_55_V36_TW_Val0_0_1()
                    End If
                    If m_Back_No = 6 Or m_Back_No = 7 Then
                        SetTeki1_1_55_V36_TW_Val0_0_2()
                        SetTeki1_1_55_V36_TW_Val0_0_3()
                    End If
                End If
            End If
            If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 5 Or m_Back_No = 6 Or m_Back_No = 7 Then
                MoveTeki1_1_55_V36_TW_Val0_0_0()
                MoveTeki1_1_55_V36_TW_Val0_0_1()
            End If
            If m_Back_No = 6 Or m_Back_No = 7 Then
                MoveTeki1_1_55_V36_TW_Val0_0_2()
                MoveTeki1_1_55_V36_TW_Val0_0_3()
            End If

            If m_Game_Level >= 3 Then
                If m_GameTime >= ch_Teki1_1_Mem_MAX And m_GameTime <= 3800 And (ch_Teki1_1_Py(55) >= -30 And ch_Teki1_1_Py(55) <= B480 - 30) Then
                    ' The first BW pair covers stages 1 to 7, and the second pair covers stages 2
                    ' to 7.
                    If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No = 5 Or m_Back_No = 6 Or m_Back_No = 7 Then
                        SetTeki1_1_55_V36_BW_Val0_0_0()
                        SetTeki1_1_55_V36_BW_Val0_0_1()
                    End If
                    If m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No = 5 Or m_Back_No = 6 Or m_Back_No = 7 Then
                        SetTeki1_1_55_V36_BW_Val0_0_2()
                        SetTeki1_1_55_V36_BW_Val0_0_3()
                    End If
                End If
            End If

            If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No = 5 Or m_Back_No = 6 Or m_Back_No = 7 Then
                MoveTeki1_1_55_V36_BW_Val0_0_0()
                MoveTeki1_1_55_V36_BW_Val0_0_1()
            End If

            If m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No = 5 Or m_Back_No = 6 Or m_Back_No = 7 Then
                MoveTeki1_1_55_V36_BW_Val0_0_2()
                MoveTeki1_1_55_V36_BW_Val0_0_3()
            End If
            If m_Game_Level >= 4 Then
                ' The single boss laser needs Py of at least 40 on stage 1 and at least 80 on
                ' stages 2 to 5. Stages 6 and 7 use the six-part laser below instead.
                If m_Back_No = 1 Then
                    If ch_Teki1_1_Py(55) >= 40 Then
                        SetTeki1_1_E55_B_Laser1_1()
                    End If
                End If

                If m_Back_No = 2 Then
                    If ch_Teki1_1_Py(55) >= 80 Then
                        SetTeki1_1_E55_B_Laser1_1()
                    End If
                End If
                If m_Back_No = 3 Then
                    If ch_Teki1_1_Py(55) >= 80 Then
                        SetTeki1_1_E55_B_Laser1_1()
                    End If
                End If
                If m_Back_No = 4 Or m_Back_No = 5 Then
                    If ch_Teki1_1_Py(55) >= 80 Then
                        SetTeki1_1_E55_B_Laser1_1()
                    End If
                End If

                ' This Move runs on every tick at level 4 or above, whatever the stage, so a laser
                ' that is already active keeps updating.
                MoveTeki1_1_E55_B_Laser1_1()
                ' The three laser pairs on stages 6 and 7 begin firing in turn at 3150, 3300 and
                ' 3450. For example, at 3200 only the 6_0 and 6_1 pair can fire. Each Move pair is
                ' called unconditionally after its Set block.
                If m_Back_No = 6 Or m_Back_No = 7 Then
                    If m_GameTime >= 3150 Then
                        If ch_Teki1_1_Py(55) >= 80 Then
                            SetTeki1_1_E55_B_Laser1_6_0()
                            SetTeki1_1_E55_B_Laser1_6_1()
                        End If

                    End If

                End If
                MoveTeki1_1_E55_B_Laser1_6_0()
                MoveTeki1_1_E55_B_Laser1_6_1()
                If m_Back_No = 6 Or m_Back_No = 7 Then
                    If m_GameTime >= 3300 Then
                        If ch_Teki1_1_Py(55) >= 80 Then
                            SetTeki1_1_E55_B_Laser1_6_2()
                            SetTeki1_1_E55_B_Laser1_6_3()
                        End If

                    End If

                End If
                MoveTeki1_1_E55_B_Laser1_6_2()
                MoveTeki1_1_E55_B_Laser1_6_3()

                If m_Back_No = 6 Or m_Back_No = 7 Then
                    If m_GameTime >= 3450 Then
                        If ch_Teki1_1_Py(55) >= 80 Then
                            SetTeki1_1_E55_B_Laser1_6_4()
                            SetTeki1_1_E55_B_Laser1_6_5()
                        End If

                    End If

                End If
                MoveTeki1_1_E55_B_Laser1_6_4()
                MoveTeki1_1_E55_B_Laser1_6_5()
            End If

        End If
        ' MoveItem1_1 runs on every tick at any time or stage.
        MoveItem1_1()
        ' The Lock_Layer patterns spawn only on stage 7 between 5000 and 5900. Only the version 1
        ' progression has a stage 7 long enough to reach that time.
        If m_Back_No = 7 Then
            If m_GameTime >= 5000 And m_GameTime <= 5900 Then
                SetLock_Layer_Ob_V6_Val0_0_0()
                SetLock_Layer_Ob_V6_Val0_0_1()

            End If

            MoveLock_Layer_Ob_V6_Val0_0_0()
            MoveLock_Layer_Ob_V6_Val0_0_1()

        End If

    End Sub

End Class
