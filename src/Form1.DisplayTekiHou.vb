Imports System.Drawing.Drawing2D
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region " メソッド "
    ''' <summary>
    ''' 敵（砲台）を、描画します。
    ''' </summary>
    Sub DisplayTekiHou(ByVal CanvasWork As Bitmap)

        ' Each call moves every turret on by one frame: counters first, then the turn, then
        ' drawing. A frame is therefore drawn with this frame's values, and a second call in the
        ' same frame would double the animation speed.
        Dim i As Integer
        ' The Graphics made here has no transform and is shared by every upright draw for every
        ' slot in this call, while each turning layer below makes its own Graphics on the same
        ' bitmap. All of them write to CanvasWork in call order, so whatever is drawn later covers
        ' what was drawn earlier, no matter which object draws it. This one is released only after
        ' the slot loop ends.
        Dim g As Graphics = Graphics.FromImage(CanvasWork)

        ' Any stage number outside 1 to 8 draws and updates nothing.
        If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No = 5 Or m_Back_No = 6 Or m_Back_No = 7 Or m_Back_No = 8 Then
            ' This method handles only slots 126 to 165, 40 in all.
            For i = 126 To 165
                ' Only slots with Active equal to 1 are animated, drawn or exploded.
                If ch_Teki1_1_Active(i) = 1 Then
                    ' A turret whose BonBon is 0 is drawn here. A turret whose BonBon is above 0
                    ' is handled further down instead.
                    If ch_Teki1_1_BonBon(i) = 0 Then

                        If i >= 126 And i <= 165 Then
                        If m_Back_No >= 1 Then

                            ' Stages 1 to 4 run a 131-frame cycle that moves the parts.
                            If m_Back_No >= 1 And m_Back_No <= 4 Then
                                ' The cycle counter only advances once Py is at least 70. Above
                                ' that line the parts keep their current offsets.
                                If ch_Teki1_1_Py(i) >= 70 Then
                                    ' The two ranges overlap, so this covers slots 126 to 145.
                                    If i >= 126 And i <= 130 Or i >= 126 And i <= 145 Then
                                        ' Rt1_1 is the per-slot cycle counter. Each slot keeps its
                                        ' own value, so turrets run out of step with one another,
                                        ' each counting from the frame its Py first reached 70.
                                        ' The stages 5 to 8 block below uses this same counter. A
                                        ' value of 131 or more carried over from that block makes
                                        ' one pass through the range tests here and is then reset
                                        ' by the test at the end.
                                        ch_Teki1_1_Rt1_1(i) += 1
                                        ' Frames 1 to 10 open Rt1_2 by 10.
                                        If ch_Teki1_1_Rt1_1(i) >= 1 And ch_Teki1_1_Rt1_1(i) <= 10 Then
                                            ' Rt1_2 is the sideways spread of the four quarters
                                            ' drawn later in this same call, so each frame's draw
                                            ' already shows this frame's step. Starting from 0, it
                                            ' reads 1 after the first frame of the cycle and 10
                                            ' after the tenth. It then holds until the closing
                                            ' range.
                                            ch_Teki1_1_Rt1_2(i) += 1
                                        End If
                                        ' Rt1_5 sets how far the three V0_1 copies sit along the
                                        ' barrel in the stage 1 to 4 barrel layer, at 30, 50 and
                                        ' 70 times its value. The rise of 520 over one cycle
                                        ' therefore moves the nearest copy 15,600 pixels further
                                        ' out in the turned frame.
                                        If ch_Teki1_1_Rt1_1(i) >= 21 And ch_Teki1_1_Rt1_1(i) <= 30 Then
                                            ch_Teki1_1_Rt1_5(i) += 1
                                        End If
                                        ' This range repeats the one above. During frames 21 to
                                        ' 30, Rt1_5 therefore rises by two per frame, 20 in all,
                                        ' while Rt1_3 rises by 10.
                                        If ch_Teki1_1_Rt1_1(i) >= 21 And ch_Teki1_1_Rt1_1(i) <= 30 Then
                                            ' Rt1_3 is the vertical spread of the quarters. At 10,
                                            ' the top quarters are drawn from Py−55 and end at
                                            ' Py+5, and the bottom ones start at Py+25, which
                                            ' leaves a 20-pixel gap across the middle of the body.
                                            ch_Teki1_1_Rt1_3(i) += 1
                                            ch_Teki1_1_Rt1_5(i) += 1
                                        End If
                                        ' Frames 91 to 100 take Rt1_3 back down by 10, undoing
                                        ' frames 21 to 30, and add 500 to Rt1_5. Nothing in this
                                        ' method lowers Rt1_5, so it grows by 520 every cycle.
                                        If ch_Teki1_1_Rt1_1(i) >= 91 And ch_Teki1_1_Rt1_1(i) <= 100 Then
                                            ' Counting down by one over ten frames brings Rt1_3
                                            ' back to where it stood before frame 21, so the
                                            ' vertical gap is shut again well before the counter
                                            ' wraps.
                                            ch_Teki1_1_Rt1_3(i) -= 1
                                            ' A step of 50 is large next to the V0_1 multipliers.
                                            ' On each of these ten frames the first copy moves
                                            ' 1,500 pixels further along the barrel and the third
                                            ' moves 3,500.
                                            ch_Teki1_1_Rt1_5(i) += 50
                                        End If
                                        ' Frames from ch_Jiki1_1_Shot1_1_7Wt1_1_MAX through 120
                                        ' close Rt1_2 by one per frame. How many frames that is
                                        ' depends on that value.
                                        If ch_Teki1_1_Rt1_1(i) >= ch_Jiki1_1_Shot1_1_7Wt1_1_MAX And ch_Teki1_1_Rt1_1(i) <= 120 Then
                                            ' Rt1_2 ends a cycle where it began only if this range
                                            ' spans exactly ten frames, which happens when
                                            ' ch_Jiki1_1_Shot1_1_7Wt1_1_MAX is 111. A smaller
                                            ' value closes it by more than it opened and a larger
                                            ' one by less. A value above 120 does not close it at
                                            ' all. Any difference carries into the next cycle.
                                            ch_Teki1_1_Rt1_2(i) -= 1
                                        End If
                                        ' The counter is raised before these tests, so it runs
                                        ' from 1 to 131 and the cycle repeats every 131 frames. At
                                        ' 131 it drops to 0 and becomes 1 again on the next frame.
                                        If ch_Teki1_1_Rt1_1(i) >= 131 Then
                                            ' Keeping 131 as a frame of its own, with no range
                                            ' active, gives one still frame before the wrap. Any
                                            ' larger value that reaches this test also restarts
                                            ' the cycle here.
                                            ch_Teki1_1_Rt1_1(i) = 0
                                        End If
                                    End If
                                    ' This covers slots 146 to 165 and runs the same cycle as the
                                    ' block above.
                                    If i >= 146 And i <= 150 Or i >= 146 And i <= 165 Then
                                        ' Slots 146 to 165 repeat the same steps as slots 126 to
                                        ' 145, with the same ranges and amounts. Any change to the
                                        ' stage 1 to 4 cycle has to be made in both blocks to keep
                                        ' the two groups alike.
                                        ch_Teki1_1_Rt1_1(i) += 1
                                        If ch_Teki1_1_Rt1_1(i) >= 1 And ch_Teki1_1_Rt1_1(i) <= 10 Then
                                            ch_Teki1_1_Rt1_2(i) += 1
                                        End If
                                        If ch_Teki1_1_Rt1_1(i) >= 21 And ch_Teki1_1_Rt1_1(i) <= 30 Then
                                            ch_Teki1_1_Rt1_5(i) += 1
                                        End If
                                        If ch_Teki1_1_Rt1_1(i) >= 21 And ch_Teki1_1_Rt1_1(i) <= 30 Then
                                            ch_Teki1_1_Rt1_3(i) += 1
                                            ch_Teki1_1_Rt1_5(i) += 1
                                        End If
                                        If ch_Teki1_1_Rt1_1(i) >= 91 And ch_Teki1_1_Rt1_1(i) <= 100 Then
                                            ch_Teki1_1_Rt1_3(i) -= 1
                                            ch_Teki1_1_Rt1_5(i) += 50
                                        End If
                                        ' This range uses the same ch_Jiki1_1_Shot1_1_7Wt1_1_MAX
                                        ' start as the first group, so both groups close Rt1_2 by
                                        ' the same amount each cycle.
                                        If ch_Teki1_1_Rt1_1(i) >= ch_Jiki1_1_Shot1_1_7Wt1_1_MAX And ch_Teki1_1_Rt1_1(i) <= 120 Then
                                            ch_Teki1_1_Rt1_2(i) -= 1
                                        End If
                                        If ch_Teki1_1_Rt1_1(i) >= 131 Then
                                            ch_Teki1_1_Rt1_1(i) = 0
                                        End If
                                    End If
                                End If
                            End If

                            ' Stages 5 to 8 run a 641-frame cycle. Rt1_2 opens by 10 (frames 11 to
                            ' 20) and closes by 10 (frames 121 to 130). Rt1_3 rises by 10 (frames
                            ' 31 to 40) and falls by 10 (frames 101 to 110). Both end the cycle
                            ' where they started. Rt1_4 gains 40 and Rt1_5 gains 530 per cycle,
                            ' and nothing here lowers either.
                            If m_Back_No >= 5 And m_Back_No <= 8 Then
                                ' The same Py threshold of 70 gates the longer cycle. A slot above
                                ' that line keeps its counter and Rt1_2 to Rt1_5 unchanged, so its
                                ' cycle carries on from where it stopped whenever Py is 70 or more
                                ' again.
                                If ch_Teki1_1_Py(i) >= 70 Then
                                    If i >= 126 And i <= 130 Or i >= 126 And i <= 145 Then
                                        ' This is the same Rt1_1 that the stage 1 to 4 block
                                        ' counts, here run up to 641. Entering these stages with a
                                        ' value from the shorter cycle simply continues counting
                                        ' from that value.
                                        ch_Teki1_1_Rt1_1(i) += 1
                                        ' Frames 1 to 10 change nothing in this cycle, so every
                                        ' wrap is followed by ten still frames. Frames 11 to 20
                                        ' then open the sideways spread and start moving Rt1_5,
                                        ' one step each.
                                        If ch_Teki1_1_Rt1_1(i) >= 11 And ch_Teki1_1_Rt1_1(i) <= 20 Then
                                            ch_Teki1_1_Rt1_2(i) += 1
                                            ch_Teki1_1_Rt1_5(i) += 1
                                        End If
                                        ' Frames 21 to 30 move only Rt1_5, ten steps in all, and
                                        ' fall between the sideways opening and the vertical one.
                                        If ch_Teki1_1_Rt1_1(i) >= 21 And ch_Teki1_1_Rt1_1(i) <= 30 Then
                                            ch_Teki1_1_Rt1_5(i) += 1
                                        End If
                                        ' Rt1_3 starts to rise only after Rt1_2 has fully opened
                                        ' at frame 20. The quarters therefore part sideways first
                                        ' and then vertically ten frames later. Frames 41 to 50
                                        ' change nothing.
                                        If ch_Teki1_1_Rt1_1(i) >= 31 And ch_Teki1_1_Rt1_1(i) <= 40 Then
                                            ch_Teki1_1_Rt1_3(i) += 1
                                            ch_Teki1_1_Rt1_5(i) += 1
                                        End If
                                        ' Rt1_4 drives the first five rows of V0_2 halves, placed
                                        ' at 40 to 120 times Rt1_4. Over frames 51 to 60 it rises
                                        ' by 10, which moves the 40× row 400 pixels and the 120×
                                        ' row 1,200 pixels along the barrel, while Rt1_5 jumps by
                                        ' 500.
                                        If ch_Teki1_1_Rt1_1(i) >= 51 And ch_Teki1_1_Rt1_1(i) <= 60 Then
                                            ch_Teki1_1_Rt1_4(i) += 1
                                            ch_Teki1_1_Rt1_5(i) += 50
                                        End If
                                        ' Frames 61 to 90 keep Rt1_4 rising with no break: 20
                                        ' steps here and 10 in the next range, 40 per cycle
                                        ' including frames 51 to 60. Splitting 61 to 90 into two
                                        ' ranges does not change the result.
                                        If ch_Teki1_1_Rt1_1(i) >= 61 And ch_Teki1_1_Rt1_1(i) <= 80 Then
                                            ch_Teki1_1_Rt1_4(i) += 1
                                        End If
                                        If ch_Teki1_1_Rt1_1(i) >= 81 And ch_Teki1_1_Rt1_1(i) <= 90 Then
                                            ch_Teki1_1_Rt1_4(i) += 1
                                        End If
                                        ' Rt1_3 starts closing at frame 101, 61 frames after it
                                        ' finished opening, and is back by 110. Rt1_2 follows over
                                        ' frames 121 to 130, so the parts close in the reverse of
                                        ' the order in which they opened.
                                        If ch_Teki1_1_Rt1_1(i) >= 101 And ch_Teki1_1_Rt1_1(i) <= 110 Then
                                            ch_Teki1_1_Rt1_3(i) -= 1
                                        End If
                                        ' After frame 130 both spreads are back where the cycle
                                        ' found them, while Rt1_4 and Rt1_5 keep their gains. Up
                                        ' to the wrap the counter only counts.
                                        If ch_Teki1_1_Rt1_1(i) >= 121 And ch_Teki1_1_Rt1_1(i) <= 130 Then
                                            ch_Teki1_1_Rt1_2(i) -= 1
                                        End If
                                        ' Nothing changes between frames 131 and 640, so the parts
                                        ' rest before the next cycle begins.
                                        If ch_Teki1_1_Rt1_1(i) >= 641 Then
                                            ' Because the counter is raised before the tests,
                                            ' frame 641 is itself a rest frame, and the next call
                                            ' brings the counter to 1.
                                            ch_Teki1_1_Rt1_1(i) = 0
                                        End If
                                    End If
                                    ' The second slot group runs the stage 5 to 8 cycle with the
                                    ' same ranges and amounts, so a change to one group has to be
                                    ' copied to the other.
                                    If i >= 146 And i <= 150 Or i >= 146 And i <= 165 Then
                                        ch_Teki1_1_Rt1_1(i) += 1
                                        If ch_Teki1_1_Rt1_1(i) >= 11 And ch_Teki1_1_Rt1_1(i) <= 20 Then
                                            ch_Teki1_1_Rt1_2(i) += 1
                                            ch_Teki1_1_Rt1_5(i) += 1
                                        End If
                                        If ch_Teki1_1_Rt1_1(i) >= 21 And ch_Teki1_1_Rt1_1(i) <= 30 Then
                                            ch_Teki1_1_Rt1_5(i) += 1
                                        End If
                                        If ch_Teki1_1_Rt1_1(i) >= 31 And ch_Teki1_1_Rt1_1(i) <= 40 Then
                                            ch_Teki1_1_Rt1_3(i) += 1
                                            ch_Teki1_1_Rt1_5(i) += 1
                                        End If
                                        If ch_Teki1_1_Rt1_1(i) >= 51 And ch_Teki1_1_Rt1_1(i) <= 60 Then
                                            ch_Teki1_1_Rt1_4(i) += 1
                                            ch_Teki1_1_Rt1_5(i) += 50
                                        End If
                                        If ch_Teki1_1_Rt1_1(i) >= 61 And ch_Teki1_1_Rt1_1(i) <= 80 Then
                                            ch_Teki1_1_Rt1_4(i) += 1
                                        End If
                                        If ch_Teki1_1_Rt1_1(i) >= 81 And ch_Teki1_1_Rt1_1(i) <= 90 Then
                                            ch_Teki1_1_Rt1_4(i) += 1
                                        End If
                                        If ch_Teki1_1_Rt1_1(i) >= 101 And ch_Teki1_1_Rt1_1(i) <= 110 Then
                                            ch_Teki1_1_Rt1_3(i) -= 1
                                        End If
                                        If ch_Teki1_1_Rt1_1(i) >= 121 And ch_Teki1_1_Rt1_1(i) <= 130 Then
                                            ch_Teki1_1_Rt1_2(i) -= 1
                                        End If
                                        If ch_Teki1_1_Rt1_1(i) >= 641 Then
                                            ch_Teki1_1_Rt1_1(i) = 0
                                        End If
                                    End If
                                End If
                            End If

                            ' Odd stages use the Obj0_2 body and quarter images, and even stages
                            ' use the Obj0_3 ones further down. Stage 1 differs from 3, 5 and 7
                            ' only in skipping the quarters, so on stage 1 the Rt1_2 and Rt1_3
                            ' counters still run but nothing in this method shows them.
                            If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then
                                ' The same threshold of 70 that starts the part cycle also starts
                                ' the aim, so a turret begins to turn on the same frame its parts
                                ' begin to move.
                                If ch_Teki1_1_Py(i) >= 70 Then
                                    ' While Py is below 70, the Else branch draws the turret with
                                    ' no turn.
                                    Dim loMx1 As New Matrix
                                    ' This is the aim angle in radians, from the pivot (Px+15,
                                    ' Py+15) toward a point 30 to the right of and 25 below the
                                    ' ship's Px and Py. Math.Atan2 takes y first and returns a
                                    ' value from −π to π.
                                    ch_Teki1_1_Rot1_1(i) = Math.Atan2((ch_Jiki1_1_Py + 25) - (ch_Teki1_1_Py(i) + 15), (ch_Jiki1_1_Px + 30) - (ch_Teki1_1_Px(i) + 15))
                                    ' The turn counter moves one step per frame according to this
                                    ' comparison. The drawn angle comes from Rot1_2, not from the
                                    ' radian value.
                                    If ch_Teki1_1_Rot1_2(i) < Math.Atan2((ch_Jiki1_1_Py + 25) - (ch_Teki1_1_Py(i) + 15), (ch_Jiki1_1_Px + 30) - (ch_Teki1_1_Px(i) + 15)) * 180 / Math.PI - 90 Then
                                        ' Rot1_2 is the body's angle in degrees and moves toward
                                        ' the target by one degree per frame, so a 90-degree turn
                                        ' takes 90 frames. For example, with the aim point
                                        ' straight below the pivot, Atan2 gives π/2, the target is
                                        ' 90 − 90 = 0 and the body stays upright. With the aim
                                        ' point level and to the right, Atan2 gives 0 and the
                                        ' target is −90.
                                        ch_Teki1_1_Rot1_2(i) += 1
                                    ElseIf ch_Teki1_1_Rot1_2(i) > Math.Atan2((ch_Jiki1_1_Py + 25) - (ch_Teki1_1_Py(i) + 15), (ch_Jiki1_1_Px + 30) - (ch_Teki1_1_Px(i) + 15)) * 180 / Math.PI - 90 Then
                                        ' The target runs from −270 to 90 degrees. It jumps by 360
                                        ' when the aim point crosses the level line to the left of
                                        ' the pivot: just below that line the target is near 90,
                                        ' and just above it is near −270. Rot1_2 then walks across
                                        ' that gap one degree per frame. When Rot1_2 equals the
                                        ' target, neither branch runs and the angle holds.
                                        ch_Teki1_1_Rot1_2(i) -= 1
                                    End If
                                    ' Matrix.RotateAt takes degrees, so each step of Rot1_2 turns
                                    ' the turret by one degree. The pivot is the centre of the
                                    ' 60x120 body drawn at (Px−15, Py−45): x runs from Px−15 to
                                    ' Px+45 and y from Py−45 to Py+75, which puts the centre at
                                    ' (Px+15, Py+15).
                                    loMx1.RotateAt(ch_Teki1_1_Rot1_2(i), New Point(ch_Teki1_1_Px(i) + 15, ch_Teki1_1_Py(i) + 15))
                                    ' The transform is set only on this Graphics. The upright
                                    ' draws below use the method's own Graphics, which has no
                                    ' transform.
                                    Dim gr As Graphics = Graphics.FromImage(CanvasWork)

                                    ' The transform applies to every draw made through gr. The
                                    ' body and its four quarters therefore turn together about one
                                    ' pivot, and the quarter offsets open along the turned body's
                                    ' own axes rather than the canvas axes.
                                    gr.Transform = loMx1

                                    ' Stage 1 draws only the body. Stages 3, 5 and 7 add the four
                                    ' moving quarters.
                                    If m_Back_No = 1 Then
                                        ' Stage 1 draws only the 60x120 body, turned through gr.
                                        gr.DrawImage(picBack0_1_0_Obj0_2_1.Image, ch_Teki1_1_Px(i) - 15, ch_Teki1_1_Py(i) - 45, 60, 120)
                                    End If
                                    If m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then
                                        ' The body is drawn first, and the four 30x60 cuts of
                                        ' Obj0_2_2, taken at (0,0), (30,0), (0,60) and (30,60),
                                        ' are drawn over it.
                                        gr.DrawImage(picBack0_1_0_Obj0_2_1.Image, ch_Teki1_1_Px(i) - 15, ch_Teki1_1_Py(i) - 45, 60, 120)
                                        ' The 60x120 sheet is cut into four 30x60 quarters. Left
                                        ' quarters move left and right quarters move right by
                                        ' Rt1_2. Top quarters move up and bottom quarters move
                                        ' down by Rt1_3. With both at zero the quarters tile the
                                        ' body's area exactly; with Rt1_2 at 10, a 20-pixel gap
                                        ' opens between the halves.
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 15 - ch_Teki1_1_Rt1_2(i), (ch_Teki1_1_Py(i) - 45) - ch_Teki1_1_Rt1_3(i)), New Size(30, 60)), New Rectangle(New Point(0, 0), New Size(30, 60)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 15 + 30 + ch_Teki1_1_Rt1_2(i), (ch_Teki1_1_Py(i) - 45) - ch_Teki1_1_Rt1_3(i)), New Size(30, 60)), New Rectangle(New Point(30, 0), New Size(30, 60)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 15 - ch_Teki1_1_Rt1_2(i), (ch_Teki1_1_Py(i) - 45 + 60) + ch_Teki1_1_Rt1_3(i)), New Size(30, 60)), New Rectangle(New Point(0, 60), New Size(30, 60)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 15 + 30 + ch_Teki1_1_Rt1_2(i), (ch_Teki1_1_Py(i) - 45 + 60) + ch_Teki1_1_Rt1_3(i)), New Size(30, 60)), New Rectangle(New Point(30, 60), New Size(30, 60)), GraphicsUnit.Pixel)
                                    End If
                                    ' Releasing gr here, once per turret, keeps this turret's
                                    ' rotation out of the next slot's draws. The next turret makes
                                    ' a fresh Graphics with its own Matrix.
                                    gr.Dispose()
                                Else
                                    ' This is the same layout as the turning branch, drawn
                                    ' upright.
                                    If m_Back_No = 1 Then
                                        ' g has no transform, so the body sits upright. Rot1_2
                                        ' keeps whatever value it last had, and the turn carries
                                        ' on from it once Py reaches 70.
                                        g.DrawImage(picBack0_1_0_Obj0_2_1.Image, ch_Teki1_1_Px(i) - 15, ch_Teki1_1_Py(i) - 45, 60, 120)
                                    End If
                                    If m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then
                                        g.DrawImage(picBack0_1_0_Obj0_2_1.Image, ch_Teki1_1_Px(i) - 15, ch_Teki1_1_Py(i) - 45, 60, 120)
                                        g.DrawImage(picBack0_1_0_Obj0_2_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 15 - ch_Teki1_1_Rt1_2(i), (ch_Teki1_1_Py(i) - 45) - ch_Teki1_1_Rt1_3(i)), New Size(30, 60)), New Rectangle(New Point(0, 0), New Size(30, 60)), GraphicsUnit.Pixel)
                                        g.DrawImage(picBack0_1_0_Obj0_2_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 15 + 30 + ch_Teki1_1_Rt1_2(i), (ch_Teki1_1_Py(i) - 45) - ch_Teki1_1_Rt1_3(i)), New Size(30, 60)), New Rectangle(New Point(30, 0), New Size(30, 60)), GraphicsUnit.Pixel)
                                        g.DrawImage(picBack0_1_0_Obj0_2_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 15 - ch_Teki1_1_Rt1_2(i), (ch_Teki1_1_Py(i) - 45 + 60) + ch_Teki1_1_Rt1_3(i)), New Size(30, 60)), New Rectangle(New Point(0, 60), New Size(30, 60)), GraphicsUnit.Pixel)
                                        g.DrawImage(picBack0_1_0_Obj0_2_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 15 + 30 + ch_Teki1_1_Rt1_2(i), (ch_Teki1_1_Py(i) - 45 + 60) + ch_Teki1_1_Rt1_3(i)), New Size(30, 60)), New Rectangle(New Point(30, 60), New Size(30, 60)), GraphicsUnit.Pixel)
                                    End If

                                End If
                            End If


                            ' Stage 2 uses the Obj0_3 images and never turns, whatever Py is.
                            If m_Back_No = 2 Then
                                ' Stage 2 has no Py test and never reads Rot1_2, so its body is
                                ' always upright. Its quarters still follow Rt1_2 and Rt1_3 from
                                ' the stage 1 to 4 cycle. Its barrel layer below does turn,
                                ' because stage 2 falls in the 1 to 4 range there.
                                g.DrawImage(picBack0_1_0_Obj0_3_1.Image, ch_Teki1_1_Px(i) - 15, ch_Teki1_1_Py(i) - 45, 60, 120)
                                g.DrawImage(picBack0_1_0_Obj0_3_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 15 - ch_Teki1_1_Rt1_2(i), (ch_Teki1_1_Py(i) - 45) - ch_Teki1_1_Rt1_3(i)), New Size(30, 60)), New Rectangle(New Point(0, 0), New Size(30, 60)), GraphicsUnit.Pixel)
                                g.DrawImage(picBack0_1_0_Obj0_3_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 15 + 30 + ch_Teki1_1_Rt1_2(i), (ch_Teki1_1_Py(i) - 45) - ch_Teki1_1_Rt1_3(i)), New Size(30, 60)), New Rectangle(New Point(30, 0), New Size(30, 60)), GraphicsUnit.Pixel)
                                g.DrawImage(picBack0_1_0_Obj0_3_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 15 - ch_Teki1_1_Rt1_2(i), (ch_Teki1_1_Py(i) - 45 + 60) + ch_Teki1_1_Rt1_3(i)), New Size(30, 60)), New Rectangle(New Point(0, 60), New Size(30, 60)), GraphicsUnit.Pixel)
                                g.DrawImage(picBack0_1_0_Obj0_3_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 15 + 30 + ch_Teki1_1_Rt1_2(i), (ch_Teki1_1_Py(i) - 45 + 60) + ch_Teki1_1_Rt1_3(i)), New Size(30, 60)), New Rectangle(New Point(30, 60), New Size(30, 60)), GraphicsUnit.Pixel)
                            End If

                            ' Stages 4, 6 and 8 draw the Obj0_3 body and quarters with the same
                            ' aim and turn as stages 1, 3, 5 and 7.
                            If m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
                                ' This uses the same Py threshold of 70 and the same Rot1_2 step
                                ' as the odd stages; only the images differ. The odd-stage and
                                ' even-stage blocks never both run in one call, so Rot1_2 moves by
                                ' at most one step per frame.
                                If ch_Teki1_1_Py(i) >= 70 Then
                                    Dim loMx11 As New Matrix
                                    ch_Teki1_1_Rot1_1(i) = Math.Atan2((ch_Jiki1_1_Py + 25) - (ch_Teki1_1_Py(i) + 15), (ch_Jiki1_1_Px + 30) - (ch_Teki1_1_Px(i) + 15))
                                    If ch_Teki1_1_Rot1_2(i) < Math.Atan2((ch_Jiki1_1_Py + 25) - (ch_Teki1_1_Py(i) + 15), (ch_Jiki1_1_Px + 30) - (ch_Teki1_1_Px(i) + 15)) * 180 / Math.PI - 90 Then
                                        ch_Teki1_1_Rot1_2(i) += 1
                                    ElseIf ch_Teki1_1_Rot1_2(i) > Math.Atan2((ch_Jiki1_1_Py + 25) - (ch_Teki1_1_Py(i) + 15), (ch_Jiki1_1_Px + 30) - (ch_Teki1_1_Px(i) + 15)) * 180 / Math.PI - 90 Then
                                        ch_Teki1_1_Rot1_2(i) -= 1
                                    End If
                                    ' Body and barrel share the pivot (Px+15, Py+15), so both
                                    ' rotate about one point even when their angles differ.
                                    loMx11.RotateAt(ch_Teki1_1_Rot1_2(i), New Point(ch_Teki1_1_Px(i) + 15, ch_Teki1_1_Py(i) + 15))
                                    Dim gr As Graphics = Graphics.FromImage(CanvasWork)

                                    gr.Transform = loMx11

                                    gr.DrawImage(picBack0_1_0_Obj0_3_1.Image, ch_Teki1_1_Px(i) - 15, ch_Teki1_1_Py(i) - 45, 60, 120)
                                    gr.DrawImage(picBack0_1_0_Obj0_3_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 15 - ch_Teki1_1_Rt1_2(i), (ch_Teki1_1_Py(i) - 45) - ch_Teki1_1_Rt1_3(i)), New Size(30, 60)), New Rectangle(New Point(0, 0), New Size(30, 60)), GraphicsUnit.Pixel)
                                    gr.DrawImage(picBack0_1_0_Obj0_3_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 15 + 30 + ch_Teki1_1_Rt1_2(i), (ch_Teki1_1_Py(i) - 45) - ch_Teki1_1_Rt1_3(i)), New Size(30, 60)), New Rectangle(New Point(30, 0), New Size(30, 60)), GraphicsUnit.Pixel)
                                    gr.DrawImage(picBack0_1_0_Obj0_3_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 15 - ch_Teki1_1_Rt1_2(i), (ch_Teki1_1_Py(i) - 45 + 60) + ch_Teki1_1_Rt1_3(i)), New Size(30, 60)), New Rectangle(New Point(0, 60), New Size(30, 60)), GraphicsUnit.Pixel)
                                    gr.DrawImage(picBack0_1_0_Obj0_3_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 15 + 30 + ch_Teki1_1_Rt1_2(i), (ch_Teki1_1_Py(i) - 45 + 60) + ch_Teki1_1_Rt1_3(i)), New Size(30, 60)), New Rectangle(New Point(30, 60), New Size(30, 60)), GraphicsUnit.Pixel)
                                    gr.Dispose()
                                Else
                                    ' Below Py 70 the even-stage body is drawn upright as well,
                                    ' and Rot1_2 is held until the turn resumes.
                                    g.DrawImage(picBack0_1_0_Obj0_3_1.Image, ch_Teki1_1_Px(i) - 15, ch_Teki1_1_Py(i) - 45, 60, 120)
                                    g.DrawImage(picBack0_1_0_Obj0_3_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 15 - ch_Teki1_1_Rt1_2(i), (ch_Teki1_1_Py(i) - 45) - ch_Teki1_1_Rt1_3(i)), New Size(30, 60)), New Rectangle(New Point(0, 0), New Size(30, 60)), GraphicsUnit.Pixel)
                                    g.DrawImage(picBack0_1_0_Obj0_3_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 15 + 30 + ch_Teki1_1_Rt1_2(i), (ch_Teki1_1_Py(i) - 45) - ch_Teki1_1_Rt1_3(i)), New Size(30, 60)), New Rectangle(New Point(30, 0), New Size(30, 60)), GraphicsUnit.Pixel)
                                    g.DrawImage(picBack0_1_0_Obj0_3_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 15 - ch_Teki1_1_Rt1_2(i), (ch_Teki1_1_Py(i) - 45 + 60) + ch_Teki1_1_Rt1_3(i)), New Size(30, 60)), New Rectangle(New Point(0, 60), New Size(30, 60)), GraphicsUnit.Pixel)
                                    g.DrawImage(picBack0_1_0_Obj0_3_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 15 + 30 + ch_Teki1_1_Rt1_2(i), (ch_Teki1_1_Py(i) - 45 + 60) + ch_Teki1_1_Rt1_3(i)), New Size(30, 60)), New Rectangle(New Point(30, 60), New Size(30, 60)), GraphicsUnit.Pixel)
                                End If
                            End If

                            ' The barrel layers for a slot are drawn after its body, so the barrel
                            ' sits on top. Stage 2 reaches this block too, so its barrel turns
                            ' even though its body does not.
                            If m_Back_No >= 1 And m_Back_No <= 4 Then
                                ' The barrel layer turns only while Py is between 90 and B480 plus
                                ' ch_Teki1_1_55_Bakuhatuen1_1_0_MAX. Outside that band the plain
                                ' barrel is drawn upright.
                                If ch_Teki1_1_Py(i) >= 90 And _
                                      ch_Teki1_1_Py(i) <= B480 + ch_Teki1_1_55_Bakuhatuen1_1_0_MAX Then
                                    ' Only slots 126 to 130 and 136 to 140 get a barrel layer
                                    ' here, along with 146 to 150 and 156 up to
                                    ' ch_Jiki1_1_Bakuhatuen1_1_0_MAX in the next test. Slots 131
                                    ' to 135, 141 to 145 and 151 to 155 draw none.
                                    If i >= 126 And i <= 130 Or i >= 136 And i <= 140 Then
                                        ' The barrel has its own step counter, Rot1_3, separate
                                        ' from the body's Rot1_2, and each step is worth 2.25
                                        ' degrees. The barrel therefore catches up with the aim
                                        ' faster than the body, and the two can point different
                                        ' ways while either is still turning.
                                        Dim loMx11 As New Matrix
                                        ch_Teki1_1_Rot1_1(i) = Math.Atan2((ch_Jiki1_1_Py + 25) - (ch_Teki1_1_Py(i) + 15), (ch_Jiki1_1_Px + 30) - (ch_Teki1_1_Px(i) + 15))
                                        ' Rot1_3 moves by one toward the same target as the body.
                                        ' With a target of −45 it settles at −20, since 2.25 times
                                        ' −20 is exactly −45. With a target of −50, −22 gives
                                        ' −49.5 and −23 gives −51.75, neither of them equal, so
                                        ' Rot1_3 steps back and forth between the two every frame.
                                        If 2.25 * ch_Teki1_1_Rot1_3(i) < Math.Atan2((ch_Jiki1_1_Py + 25) - (ch_Teki1_1_Py(i) + 15), (ch_Jiki1_1_Px + 30) - (ch_Teki1_1_Px(i) + 15)) * 180 / Math.PI - 90 Then
                                            ch_Teki1_1_Rot1_3(i) += 1
                                        ElseIf 2.25 * ch_Teki1_1_Rot1_3(i) > Math.Atan2((ch_Jiki1_1_Py + 25) - (ch_Teki1_1_Py(i) + 15), (ch_Jiki1_1_Px + 30) - (ch_Teki1_1_Px(i) + 15)) * 180 / Math.PI - 90 Then
                                            ch_Teki1_1_Rot1_3(i) -= 1
                                        End If
                                        ' The barrel turns 2.25 degrees per step of Rot1_3. CInt
                                        ' rounds this to a whole number, with halves going to the
                                        ' even value. For example, Rot1_3 of 10 gives 22.5, drawn
                                        ' at 22; Rot1_3 of 3 gives 6.75, drawn at 7.
                                        loMx11.RotateAt(CInt(2.25 * ch_Teki1_1_Rot1_3(i)), New Point(ch_Teki1_1_Px(i) + 15, ch_Teki1_1_Py(i) + 15))
                                        ' Each barrel layer gets a new Graphics, so its rotation
                                        ' does not stack on the body's. Each Matrix turns from the
                                        ' canvas frame.
                                        Dim gr As Graphics = Graphics.FromImage(CanvasWork)

                                        gr.Transform = loMx11

                                        ' Three V0_1 copies sit at 30, 50 and 70 times Rt1_5 below
                                        ' the barrel. The offsets are in the turned frame, so the
                                        ' copies move along the barrel's axis. With Rt1_5 at 2
                                        ' they sit 60, 100 and 140 pixels out.
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_1.Image, ch_Teki1_1_Px(i) - 45, ch_Teki1_1_Py(i) - 45 + 30 * ch_Teki1_1_Rt1_5(i), 120, 120)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_1.Image, ch_Teki1_1_Px(i) - 45, ch_Teki1_1_Py(i) - 45 + 50 * ch_Teki1_1_Rt1_5(i), 120, 120)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_1.Image, ch_Teki1_1_Px(i) - 45, ch_Teki1_1_Py(i) - 45 + 70 * ch_Teki1_1_Rt1_5(i), 120, 120)
                                        ' This is drawn last, so the barrel covers any copy still
                                        ' under it. The 120x120 square at (Px−45, Py−45) has the
                                        ' same centre, (Px+15, Py+15), as the pivot.
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1.Image, ch_Teki1_1_Px(i) - 45, ch_Teki1_1_Py(i) - 45, 120, 120)
                                        gr.Dispose()

                                    End If
                                    ' This group draws the same layers as the group above.
                                    If i >= 146 And i <= 150 Or i >= 156 And i <= ch_Jiki1_1_Bakuhatuen1_1_0_MAX Then
                                        Dim loMx11 As New Matrix
                                        ch_Teki1_1_Rot1_1(i) = Math.Atan2((ch_Jiki1_1_Py + 25) - (ch_Teki1_1_Py(i) + 15), (ch_Jiki1_1_Px + 30) - (ch_Teki1_1_Px(i) + 15))
                                        If 2.25 * ch_Teki1_1_Rot1_3(i) < Math.Atan2((ch_Jiki1_1_Py + 25) - (ch_Teki1_1_Py(i) + 15), (ch_Jiki1_1_Px + 30) - (ch_Teki1_1_Px(i) + 15)) * 180 / Math.PI - 90 Then
                                            ch_Teki1_1_Rot1_3(i) += 1
                                        ElseIf 2.25 * ch_Teki1_1_Rot1_3(i) > Math.Atan2((ch_Jiki1_1_Py + 25) - (ch_Teki1_1_Py(i) + 15), (ch_Jiki1_1_Px + 30) - (ch_Teki1_1_Px(i) + 15)) * 180 / Math.PI - 90 Then
                                            ch_Teki1_1_Rot1_3(i) -= 1
                                        End If
                                        loMx11.RotateAt(CInt(2.25 * ch_Teki1_1_Rot1_3(i)), New Point(ch_Teki1_1_Px(i) + 15, ch_Teki1_1_Py(i) + 15))
                                        Dim gr As Graphics = Graphics.FromImage(CanvasWork)

                                        gr.Transform = loMx11

                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_1.Image, ch_Teki1_1_Px(i) - 45, ch_Teki1_1_Py(i) - 45 + 30 * ch_Teki1_1_Rt1_5(i), 120, 120)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_1.Image, ch_Teki1_1_Px(i) - 45, ch_Teki1_1_Py(i) - 45 + 50 * ch_Teki1_1_Rt1_5(i), 120, 120)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_1.Image, ch_Teki1_1_Px(i) - 45, ch_Teki1_1_Py(i) - 45 + 70 * ch_Teki1_1_Rt1_5(i), 120, 120)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1.Image, ch_Teki1_1_Px(i) - 45, ch_Teki1_1_Py(i) - 45, 120, 120)
                                        gr.Dispose()

                                    End If
                                Else
                                    ' Outside the band only the barrel is drawn, upright, with
                                    ' none of the copies.
                                    If i >= 126 And i <= 130 Or i >= 136 And i <= 140 Then
                                        ' Outside the band Rot1_3 is not stepped. When Py comes
                                        ' back inside the band, the barrel carries on from its
                                        ' last angle rather than from upright. This plain draw
                                        ' uses no rotation even when Rot1_3 is not zero.
                                        g.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1.Image, ch_Teki1_1_Px(i) - 45, ch_Teki1_1_Py(i) - 45, 120, 120)
                                    End If
                                    If i >= 146 And i <= 150 Or i >= 156 And i <= ch_Jiki1_1_Bakuhatuen1_1_0_MAX Then
                                        g.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1.Image, ch_Teki1_1_Px(i) - 45, ch_Teki1_1_Py(i) - 45, 120, 120)
                                    End If
                                End If
                            End If

                            ' Stages 5 to 8 use the same band, slot ranges and Rot1_3 steps as
                            ' stages 1 to 4. In place of the three V0_1 copies, they draw V0_2
                            ' halves driven by Rt1_2, Rt1_3, Rt1_4 and Rt1_5.
                            If m_Back_No >= 5 And m_Back_No <= 8 Then
                                If ch_Teki1_1_Py(i) >= 90 And _
                                      ch_Teki1_1_Py(i) <= B480 + ch_Teki1_1_55_Bakuhatuen1_1_0_MAX Then
                                    If i >= 126 And i <= 130 Or i >= 136 And i <= 140 Then
                                        Dim loMx11 As New Matrix
                                        ch_Teki1_1_Rot1_1(i) = Math.Atan2((ch_Jiki1_1_Py + 25) - (ch_Teki1_1_Py(i) + 15), (ch_Jiki1_1_Px + 30) - (ch_Teki1_1_Px(i) + 15))
                                        If 2.25 * ch_Teki1_1_Rot1_3(i) < Math.Atan2((ch_Jiki1_1_Py + 25) - (ch_Teki1_1_Py(i) + 15), (ch_Jiki1_1_Px + 30) - (ch_Teki1_1_Px(i) + 15)) * 180 / Math.PI - 90 Then
                                            ch_Teki1_1_Rot1_3(i) += 1
                                        ElseIf 2.25 * ch_Teki1_1_Rot1_3(i) > Math.Atan2((ch_Jiki1_1_Py + 25) - (ch_Teki1_1_Py(i) + 15), (ch_Jiki1_1_Px + 30) - (ch_Teki1_1_Px(i) + 15)) * 180 / Math.PI - 90 Then
                                            ch_Teki1_1_Rot1_3(i) -= 1
                                        End If
                                        loMx11.RotateAt(CInt(2.25 * ch_Teki1_1_Rot1_3(i)), New Point(ch_Teki1_1_Px(i) + 15, ch_Teki1_1_Py(i) + 15))
                                        Dim gr As Graphics = Graphics.FromImage(CanvasWork)

                                        gr.Transform = loMx11

                                        ' Stages 5 to 8 split V0_2 into left and right 60x120
                                        ' halves. The rows at 40, 60, 80, 100 and 120 times Rt1_4
                                        ' follow Rt1_4, spread sideways by 2·Rt1_2 and move down
                                        ' by 3·Rt1_3. With Rt1_2 at 10 the halves sit at Px−65 and
                                        ' Px+35, 40 pixels apart.
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 - 2 * ch_Teki1_1_Rt1_2(i), ch_Teki1_1_Py(i) - 45 + 3 * ch_Teki1_1_Rt1_3(i) + 40 * ch_Teki1_1_Rt1_4(i)), New Size(60, 120)), New Rectangle(New Point(0, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 + 60 + 2 * ch_Teki1_1_Rt1_2(i), ch_Teki1_1_Py(i) - 45 + 3 * ch_Teki1_1_Rt1_3(i) + 40 * ch_Teki1_1_Rt1_4(i)), New Size(60, 120)), New Rectangle(New Point(60, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 - 2 * ch_Teki1_1_Rt1_2(i), ch_Teki1_1_Py(i) - 45 + 3 * ch_Teki1_1_Rt1_3(i) + 60 * ch_Teki1_1_Rt1_4(i)), New Size(60, 120)), New Rectangle(New Point(0, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 + 60 + 2 * ch_Teki1_1_Rt1_2(i), ch_Teki1_1_Py(i) - 45 + 3 * ch_Teki1_1_Rt1_3(i) + 60 * ch_Teki1_1_Rt1_4(i)), New Size(60, 120)), New Rectangle(New Point(60, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 - 2 * ch_Teki1_1_Rt1_2(i), ch_Teki1_1_Py(i) - 45 + 3 * ch_Teki1_1_Rt1_3(i) + 80 * ch_Teki1_1_Rt1_4(i)), New Size(60, 120)), New Rectangle(New Point(0, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 + 60 + 2 * ch_Teki1_1_Rt1_2(i), ch_Teki1_1_Py(i) - 45 + 3 * ch_Teki1_1_Rt1_3(i) + 80 * ch_Teki1_1_Rt1_4(i)), New Size(60, 120)), New Rectangle(New Point(60, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 - 2 * ch_Teki1_1_Rt1_2(i), ch_Teki1_1_Py(i) - 45 + 3 * ch_Teki1_1_Rt1_3(i) + 100 * ch_Teki1_1_Rt1_4(i)), New Size(60, 120)), New Rectangle(New Point(0, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 + 60 + 2 * ch_Teki1_1_Rt1_2(i), ch_Teki1_1_Py(i) - 45 + 3 * ch_Teki1_1_Rt1_3(i) + 100 * ch_Teki1_1_Rt1_4(i)), New Size(60, 120)), New Rectangle(New Point(60, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 - 2 * ch_Teki1_1_Rt1_2(i), ch_Teki1_1_Py(i) - 45 + 3 * ch_Teki1_1_Rt1_3(i) + 120 * ch_Teki1_1_Rt1_4(i)), New Size(60, 120)), New Rectangle(New Point(0, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 + 60 + 2 * ch_Teki1_1_Rt1_2(i), ch_Teki1_1_Py(i) - 45 + 3 * ch_Teki1_1_Rt1_3(i) + 120 * ch_Teki1_1_Rt1_4(i)), New Size(60, 120)), New Rectangle(New Point(60, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        ' These rows follow Rt1_5 instead and are not spread
                                        ' sideways.
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45, ch_Teki1_1_Py(i) - 45 + 40 * ch_Teki1_1_Rt1_5(i)), New Size(60, 120)), New Rectangle(New Point(0, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 + 60, ch_Teki1_1_Py(i) - 45 + 40 * ch_Teki1_1_Rt1_5(i)), New Size(60, 120)), New Rectangle(New Point(60, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        ' With Rt1_5 at 1, these rows sit 40, 60, 80, 100 and 120
                                        ' pixels out. One full cycle adds 530, which puts the
                                        ' nearest row 21,200 pixels out in the turned frame.
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45, ch_Teki1_1_Py(i) - 45 + 60 * ch_Teki1_1_Rt1_5(i)), New Size(60, 120)), New Rectangle(New Point(0, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 + 60, ch_Teki1_1_Py(i) - 45 + 60 * ch_Teki1_1_Rt1_5(i)), New Size(60, 120)), New Rectangle(New Point(60, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45, ch_Teki1_1_Py(i) - 45 + 80 * ch_Teki1_1_Rt1_5(i)), New Size(60, 120)), New Rectangle(New Point(0, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 + 60, ch_Teki1_1_Py(i) - 45 + 80 * ch_Teki1_1_Rt1_5(i)), New Size(60, 120)), New Rectangle(New Point(60, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45, ch_Teki1_1_Py(i) - 45 + 100 * ch_Teki1_1_Rt1_5(i)), New Size(60, 120)), New Rectangle(New Point(0, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 + 60, ch_Teki1_1_Py(i) - 45 + 100 * ch_Teki1_1_Rt1_5(i)), New Size(60, 120)), New Rectangle(New Point(60, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45, ch_Teki1_1_Py(i) - 45 + 120 * ch_Teki1_1_Rt1_5(i)), New Size(60, 120)), New Rectangle(New Point(0, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 + 60, ch_Teki1_1_Py(i) - 45 + 120 * ch_Teki1_1_Rt1_5(i)), New Size(60, 120)), New Rectangle(New Point(60, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        ' The barrel halves open with the same 2·Rt1_2 and 3·Rt1_3
                                        ' offsets as the first rows. The whole barrel is then
                                        ' drawn over them at rest, since later draws cover earlier
                                        ' ones.
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 - 2 * ch_Teki1_1_Rt1_2(i), ch_Teki1_1_Py(i) - 45 + 3 * ch_Teki1_1_Rt1_3(i)), New Size(60, 120)), New Rectangle(New Point(0, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 + 60 + 2 * ch_Teki1_1_Rt1_2(i), ch_Teki1_1_Py(i) - 45 + 3 * ch_Teki1_1_Rt1_3(i)), New Size(60, 120)), New Rectangle(New Point(60, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1.Image, ch_Teki1_1_Px(i) - 45, ch_Teki1_1_Py(i) - 45, 120, 120)
                                        gr.Dispose()

                                    End If
                                    ' This group draws the same layers as the group above.
                                    If i >= 146 And i <= 150 Or i >= 156 And i <= ch_Jiki1_1_Bakuhatuen1_1_0_MAX Then
                                        ' The second slot group repeats every step from the first
                                        ' group's stage 5 to 8 barrel layer, so an edit to one
                                        ' must be mirrored in the other.
                                        Dim loMx11 As New Matrix
                                        ch_Teki1_1_Rot1_1(i) = Math.Atan2((ch_Jiki1_1_Py + 25) - (ch_Teki1_1_Py(i) + 15), (ch_Jiki1_1_Px + 30) - (ch_Teki1_1_Px(i) + 15))
                                        If 2.25 * ch_Teki1_1_Rot1_3(i) < Math.Atan2((ch_Jiki1_1_Py + 25) - (ch_Teki1_1_Py(i) + 15), (ch_Jiki1_1_Px + 30) - (ch_Teki1_1_Px(i) + 15)) * 180 / Math.PI - 90 Then
                                            ch_Teki1_1_Rot1_3(i) += 1
                                        ElseIf 2.25 * ch_Teki1_1_Rot1_3(i) > Math.Atan2((ch_Jiki1_1_Py + 25) - (ch_Teki1_1_Py(i) + 15), (ch_Jiki1_1_Px + 30) - (ch_Teki1_1_Px(i) + 15)) * 180 / Math.PI - 90 Then
                                            ch_Teki1_1_Rot1_3(i) -= 1
                                        End If
                                        loMx11.RotateAt(CInt(2.25 * ch_Teki1_1_Rot1_3(i)), New Point(ch_Teki1_1_Px(i) + 15, ch_Teki1_1_Py(i) + 15))
                                        Dim gr As Graphics = Graphics.FromImage(CanvasWork)

                                        gr.Transform = loMx11

                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 - 2 * ch_Teki1_1_Rt1_2(i), ch_Teki1_1_Py(i) - 45 + 3 * ch_Teki1_1_Rt1_3(i) + 40 * ch_Teki1_1_Rt1_4(i)), New Size(60, 120)), New Rectangle(New Point(0, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 + 60 + 2 * ch_Teki1_1_Rt1_2(i), ch_Teki1_1_Py(i) - 45 + 3 * ch_Teki1_1_Rt1_3(i) + 40 * ch_Teki1_1_Rt1_4(i)), New Size(60, 120)), New Rectangle(New Point(60, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 - 2 * ch_Teki1_1_Rt1_2(i), ch_Teki1_1_Py(i) - 45 + 3 * ch_Teki1_1_Rt1_3(i) + 60 * ch_Teki1_1_Rt1_4(i)), New Size(60, 120)), New Rectangle(New Point(0, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 + 60 + 2 * ch_Teki1_1_Rt1_2(i), ch_Teki1_1_Py(i) - 45 + 3 * ch_Teki1_1_Rt1_3(i) + 60 * ch_Teki1_1_Rt1_4(i)), New Size(60, 120)), New Rectangle(New Point(60, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 - 2 * ch_Teki1_1_Rt1_2(i), ch_Teki1_1_Py(i) - 45 + 3 * ch_Teki1_1_Rt1_3(i) + 80 * ch_Teki1_1_Rt1_4(i)), New Size(60, 120)), New Rectangle(New Point(0, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 + 60 + 2 * ch_Teki1_1_Rt1_2(i), ch_Teki1_1_Py(i) - 45 + 3 * ch_Teki1_1_Rt1_3(i) + 80 * ch_Teki1_1_Rt1_4(i)), New Size(60, 120)), New Rectangle(New Point(60, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 - 2 * ch_Teki1_1_Rt1_2(i), ch_Teki1_1_Py(i) - 45 + 3 * ch_Teki1_1_Rt1_3(i) + 100 * ch_Teki1_1_Rt1_4(i)), New Size(60, 120)), New Rectangle(New Point(0, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 + 60 + 2 * ch_Teki1_1_Rt1_2(i), ch_Teki1_1_Py(i) - 45 + 3 * ch_Teki1_1_Rt1_3(i) + 100 * ch_Teki1_1_Rt1_4(i)), New Size(60, 120)), New Rectangle(New Point(60, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 - 2 * ch_Teki1_1_Rt1_2(i), ch_Teki1_1_Py(i) - 45 + 3 * ch_Teki1_1_Rt1_3(i) + 120 * ch_Teki1_1_Rt1_4(i)), New Size(60, 120)), New Rectangle(New Point(0, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 + 60 + 2 * ch_Teki1_1_Rt1_2(i), ch_Teki1_1_Py(i) - 45 + 3 * ch_Teki1_1_Rt1_3(i) + 120 * ch_Teki1_1_Rt1_4(i)), New Size(60, 120)), New Rectangle(New Point(60, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45, ch_Teki1_1_Py(i) - 45 + 40 * ch_Teki1_1_Rt1_5(i)), New Size(60, 120)), New Rectangle(New Point(0, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 + 60, ch_Teki1_1_Py(i) - 45 + 40 * ch_Teki1_1_Rt1_5(i)), New Size(60, 120)), New Rectangle(New Point(60, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45, ch_Teki1_1_Py(i) - 45 + 60 * ch_Teki1_1_Rt1_5(i)), New Size(60, 120)), New Rectangle(New Point(0, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 + 60, ch_Teki1_1_Py(i) - 45 + 60 * ch_Teki1_1_Rt1_5(i)), New Size(60, 120)), New Rectangle(New Point(60, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45, ch_Teki1_1_Py(i) - 45 + 80 * ch_Teki1_1_Rt1_5(i)), New Size(60, 120)), New Rectangle(New Point(0, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 + 60, ch_Teki1_1_Py(i) - 45 + 80 * ch_Teki1_1_Rt1_5(i)), New Size(60, 120)), New Rectangle(New Point(60, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45, ch_Teki1_1_Py(i) - 45 + 100 * ch_Teki1_1_Rt1_5(i)), New Size(60, 120)), New Rectangle(New Point(0, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 + 60, ch_Teki1_1_Py(i) - 45 + 100 * ch_Teki1_1_Rt1_5(i)), New Size(60, 120)), New Rectangle(New Point(60, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45, ch_Teki1_1_Py(i) - 45 + 120 * ch_Teki1_1_Rt1_5(i)), New Size(60, 120)), New Rectangle(New Point(0, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 + 60, ch_Teki1_1_Py(i) - 45 + 120 * ch_Teki1_1_Rt1_5(i)), New Size(60, 120)), New Rectangle(New Point(60, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 - 2 * ch_Teki1_1_Rt1_2(i), ch_Teki1_1_Py(i) - 45 + 3 * ch_Teki1_1_Rt1_3(i)), New Size(60, 120)), New Rectangle(New Point(0, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 45 + 60 + 2 * ch_Teki1_1_Rt1_2(i), ch_Teki1_1_Py(i) - 45 + 3 * ch_Teki1_1_Rt1_3(i)), New Size(60, 120)), New Rectangle(New Point(60, 0), New Size(60, 120)), GraphicsUnit.Pixel)
                                        gr.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1.Image, ch_Teki1_1_Px(i) - 45, ch_Teki1_1_Py(i) - 45, 120, 120)
                                        gr.Dispose()

                                    End If
                                Else
                                    ' Outside the band only the barrel is drawn, upright, with
                                    ' none of the copies.
                                    If i >= 126 And i <= 130 Or i >= 136 And i <= 140 Then
                                        ' Outside the band, stages 5 to 8 show only the plain
                                        ' barrel, like stages 1 to 4, so none of the V0_2 halves
                                        ' appear.
                                        g.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1.Image, ch_Teki1_1_Px(i) - 45, ch_Teki1_1_Py(i) - 45, 120, 120)
                                    End If
                                    If i >= 146 And i <= 150 Or i >= 156 And i <= ch_Jiki1_1_Bakuhatuen1_1_0_MAX Then
                                        g.DrawImage(picBack0_1_0_Obj0_2_2_Hou0_1.Image, ch_Teki1_1_Px(i) - 45, ch_Teki1_1_Py(i) - 45, 120, 120)
                                    End If
                                End If
                            End If

                        End If
                        End If


                    End If
                    ' A turret whose BonBon is above 0 is not drawn in this method. It counts
                    ' frames until it is cleared.
                    If ch_Teki1_1_BonBon(i) > 0 Then
                        ' Setting the velocity to zero holds the turret in place while the counter
                        ' runs.
                        ch_Teki1_1_Dx(i) = 0
                        ' Dx and Dy are zeroed on every counting frame, so any velocity set
                        ' elsewhere during this phase is cancelled again at the next call.
                        ch_Teki1_1_Dy(i) = 0
                        ' Starting from 0, calls 1 to 21 only count and the 22nd call clears the
                        ' slot. The count runs for any stage from 1 to 8 and does not depend on
                        ' Py.
                        ch_Teki1_1_BonBon_Cnt(i) += 1
                        If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
                            If ch_Teki1_1_BonBon_Cnt(i) >= 1 And ch_Teki1_1_BonBon_Cnt(i) <= 10 Then
                            End If
                            If ch_Teki1_1_BonBon_Cnt(i) >= 11 And ch_Teki1_1_BonBon_Cnt(i) <= 20 Then
                            End If
                        End If
                        ' Once the counter reaches 22 the slot is cleared. The counter is left at
                        ' 23 rather than 0.
                        If ch_Teki1_1_BonBon_Cnt(i) >= 22 Then
                            ' Every cleared slot is parked at the same x, taken from B270.
                            ch_Teki1_1_Px(i) = ((B270 - 30) / 2)
                            ' A Py of −2550 places the turret far above the top of the canvas.
                            ch_Teki1_1_Py(i) = -2550
                            ' Mrt1_1 and Mr1_1 are cleared, but Rt1_1 to Rt1_5, Rot1_2 and Rot1_3
                            ' are not. A slot that is made active again therefore starts its cycle
                            ' and its aim from the values its last turret left.
                            ch_Teki1_1_Mrt1_1(i) = 0
                            ch_Teki1_1_Mr1_1(i) = 0
                            ' If BonBon is raised above 0 again while this counter is still 23,
                            ' the next call takes it to 24, past 22, and clears the slot on that
                            ' same call.
                            ch_Teki1_1_BonBon_Cnt(i) = 23
                            ch_Teki1_1_BonBon(i) = 0
                            ' With Active at 0 the loop skips this slot from then on. The score
                            ' and kill count below are therefore added once per turret.
                            ch_Teki1_1_Active(i) = 0
                            ' Each destroyed turret is worth 32 points.
                            m_Score += 32 * 1
                            ' The kill count rises by one together with the 32-point score, once
                            ' for each cleared turret.
                            m_Gekituisuu += 1
                        End If
                    End If
                End If
            Next
        End If
        ' The shared upright Graphics is released once, after all 40 slots have been handled.
        g.Dispose()
    End Sub


#End Region

End Class
