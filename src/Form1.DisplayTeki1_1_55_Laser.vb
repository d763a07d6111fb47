Option Strict Off
Option Explicit On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "メソッド"
#Region "描画"
    'CanvasWork描画


    '55雑魚１
    Sub DisplayTeki1_1_55_Laser(ByVal CanvasWork As Bitmap)
        ' One Graphics serves all three beams, drawn in the order 1_1, 6_0, 6_1. Where two beams
        ' draw on the same call and overlap, the later one covers the earlier.
        Dim g As Graphics = Graphics.FromImage(CanvasWork)

        'CanvasWork描画

        '55発射レーザー(弾と同じ)
        If ch_Teki1_1_E55_B_Laser1_1_Active = 1 And ch_Teki1_1_BonBon(55) = 0 Then
            ' This block runs only while Active is 1 and BonBon(55) is 0. A nonzero BonBon(55)
            ' freezes the beam rather than ending it: the counters and Active keep their values,
            ' and the beam resumes where it stopped. The height count is used directly as the
            ' drawn height. The top edge stays at Py and the bottom moves down 40 pixels per call,
            ' so after 10 calls from zero the beam is 400 tall. A negative height count is left
            ' unchanged here. Px and Py are read but never changed in this method.
            If ch_Teki1_1_E55_B_Laser1_1_acnt >= 0 And ch_Teki1_1_E55_B_Laser1_1_acnt <= 4000 Then ch_Teki1_1_E55_B_Laser1_1_acnt += 40
            ' The >= test catches a count that steps past 4000 instead of landing on it, such as
            ' 3980 becoming 4020. It also ends a beam whose count was already above 4000, since
            ' the test above skips the increment for such a value.
            If ch_Teki1_1_E55_B_Laser1_1_acnt >= 4000 Then
                ' Clearing Active does not stop this call. The drawing below still runs, with a
                ' height of 0 after this reset.
                ch_Teki1_1_E55_B_Laser1_1_acnt = 0
                ' The frame test below still runs on this call, so both limits can clear Active on
                ' the same call.
                ch_Teki1_1_E55_B_Laser1_1_Active = 0
            End If
            ' The frame count, not the height, normally sets how long the beam lives. Starting
            ' both at zero, the frame count reaches 23 after 23 calls, when the height is 23 × 40
            ' = 920, far below the 4000 limit. A negative frame count is never advanced and
            ' matches no frame below. The beam then draws nothing and ends only when the height
            ' reaches 4000, 100 calls from zero.
            If ch_Teki1_1_E55_B_Laser1_1_acnt2 >= 0 And ch_Teki1_1_E55_B_Laser1_1_acnt2 <= 23 Then ch_Teki1_1_E55_B_Laser1_1_acnt2 += 1
            ' The frame reset runs before any drawing, so the call that ends the beam still paints
            ' one frame: frame 0, at the height reached so far. From a zero start the first call
            ' draws frame 1, because the increment also comes before the drawing. A frame count
            ' above 23 is not advanced but still trips this test, so such a beam ends on its next
            ' call.
            If ch_Teki1_1_E55_B_Laser1_1_acnt2 >= 23 Then
                ' Neither reset clears the other counter. When the frame limit ends a run that
                ' started from zero, this block leaves the height count at 920.
                ch_Teki1_1_E55_B_Laser1_1_acnt2 = 0
                ' With Active at 0, the next call skips this whole block. The height count stays
                ' where it is until other code changes it.
                ch_Teki1_1_E55_B_Laser1_1_Active = 0
            End If
            '背景NO01 02　レーザー自機３種　レベル1～レベル5
            If m_Back_No = 1 Or m_Back_No = 3 Then

                ' At most one sprite is drawn per call for this beam. The background groups, ship
                ' branches and frame tests are separate Ifs, but each compares a single value
                ' against numbers that never overlap. On backgrounds 1 and 3, ship 1 gets
                ' picLaser0_0_0, ship 2 picLaser4_0_0 and ship 3 picLaser2_0_0. A ship number
                ' outside 1 to 3, or a background other than 1 to 5, draws nothing while the
                ' counters keep running.
                If m_Jiki_No = 1 Then
                    '左シフト
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 0 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 12 Then
                        ' Widest frame, placed at Px. DrawImage stretches the whole sprite into
                        ' this width and the current height, whatever the image's own size. The
                        ' width is ch_Teki1_1_55_Bakuhatuen1_1_0_MAX less 6 per unit of
                        ' ch_Teki1_1_BonBon_Cnt(51), and equals that value when the count is 0.
                        g.DrawImage(picLaser0_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px, ch_Teki1_1_E55_B_Laser1_1_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    ' Each frame test pairs k with k + 12, so the 24-step run draws the same
                    ' 12-frame sequence twice.
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 1 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 13 Then
                        ' Middle frame, 20 right of Px and 88 − 4c wide, with c =
                        ' ch_Teki1_1_BonBon_Cnt(51). At c = 0 it spans Px+20 to Px+108, centred on
                        ' Px+64. At c = 10 it is 48 wide, Px+20 to Px+68. The width stays positive
                        ' only while c is below 22.
                        g.DrawImage(picLaser0_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    ' From a zero start, frames 2 and 14 come on calls 2 and 14, at heights 80 and
                    ' 560.
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 2 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 14 Then
                        ' Narrowest frame, 40 right of Px and 48 − 2c wide. At c = 0 it covers
                        ' Px+40 to Px+88, sharing the Px+64 centre of the middle frame. The
                        ' offsets stay fixed while the widths shrink at different rates. At c = 10
                        ' it spans Px+40 to Px+68, ending at the same right edge as the middle
                        ' frame. The width stays positive only while c is below 24. c is read on
                        ' every draw, so a change to ch_Teki1_1_BonBon_Cnt(51) mid-run resizes the
                        ' beam on the next call.
                        g.DrawImage(picLaser0_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 40, ch_Teki1_1_E55_B_Laser1_1_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    ' Frames 3 and 15 come on calls 3 and 15, at heights 120 and 600.
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 3 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 15 Then
                        ' Frames 3 and 15 go back to the middle width, giving a pulse of wide,
                        ' middle, narrow, middle every 4 calls. Frames 4 to 7 and 8 to 11 repeat
                        ' exactly this pattern under their own labels.
                        g.DrawImage(picLaser0_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    '右シフト
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 4 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 16 Then
                        ' Same sprite, position and width as frames 0 and 12; only the frame
                        ' numbers differ. A change to one widest-frame call has to be copied to
                        ' frames 4, 8, 16 and 20, and likewise in every ship and background
                        ' branch.
                        g.DrawImage(picLaser0_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px, ch_Teki1_1_E55_B_Laser1_1_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    ' Frames 5 and 17 come on calls 5 and 17, at heights 200 and 680.
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 5 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 17 Then
                        g.DrawImage(picLaser0_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    ' Frames 6 and 18 come on calls 6 and 18, at heights 240 and 720.
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 6 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 18 Then
                        g.DrawImage(picLaser0_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 40, ch_Teki1_1_E55_B_Laser1_1_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    ' Frames 7 and 19 come on calls 7 and 19, at heights 280 and 760.
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 7 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 19 Then
                        g.DrawImage(picLaser0_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    '左シフト
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 8 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 20 Then
                        ' Frames 8 and 20 come on calls 8 and 20, at heights 320 and 800.
                        g.DrawImage(picLaser0_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px, ch_Teki1_1_E55_B_Laser1_1_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    ' Frames 9 and 21 come on calls 9 and 21, at heights 360 and 840.
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 9 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 21 Then
                        g.DrawImage(picLaser0_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    ' Frames 10 and 22 come on calls 10 and 22, at heights 400 and 880. Frame 22
                    ' is the last narrow frame of a run from zero, because call 23 resets to frame
                    ' 0.
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 10 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 22 Then
                        g.DrawImage(picLaser0_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 40, ch_Teki1_1_E55_B_Laser1_1_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    ' From a zero start, frame 11 comes on call 11 at a height of 440.
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 11 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 23 Then
                        ' Frames 11 and 23 close the four-step pulse on the middle width. The next
                        ' frame starts the pattern again at the widest sprite.
                        g.DrawImage(picLaser0_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                End If
                ' On backgrounds 1 and 3, ship 2 draws picLaser4_0_0, the same image it gets on 4
                ' and 5. Offsets, widths and frame timing match the ship 1 branch; only the image
                ' differs.
                If m_Jiki_No = 2 Then
                    ' The widest frame's right edge is Px + ch_Teki1_1_55_Bakuhatuen1_1_0_MAX −
                    ' 6c, so it moves left 6 pixels per unit of c while the left edge stays at Px.
                    ' That same value is the last explosion slot DisplayImage walks, so changing
                    ' it changes both.
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 0 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 12 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px, ch_Teki1_1_E55_B_Laser1_1_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    ' At c = 5 the middle frame is 68 wide, spanning Px+20 to Px+88.
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 1 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 13 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    ' At c = 5 the narrow frame is 38 wide, spanning Px+40 to Px+78, so it still
                    ' ends 10 pixels left of the middle frame.
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 2 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 14 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 40, ch_Teki1_1_E55_B_Laser1_1_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 3 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 15 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    '右シフト
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 4 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 16 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px, ch_Teki1_1_E55_B_Laser1_1_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    ' At c = 15 the middle frame is 28 wide, spanning Px+20 to Px+48.
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 5 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 17 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    ' At c = 15 the narrow frame is 18 wide, spanning Px+40 to Px+58. Past c = 10
                    ' the narrow frame reaches further right than the middle one, because the
                    ' middle right edge, Px+108 − 4c, falls twice as fast as the narrow one, Px+88
                    ' − 2c.
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 6 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 18 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 40, ch_Teki1_1_E55_B_Laser1_1_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    ' At c = 20 the middle frame is 8 wide, spanning Px+20 to Px+28.
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 7 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 19 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    '左シフト
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 8 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 20 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px, ch_Teki1_1_E55_B_Laser1_1_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 9 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 21 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 10 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 22 Then
                        ' At c = 20 the narrow frame is also 8 wide, spanning Px+40 to Px+48. From
                        ' that count on, the two smaller frames are the same size and only their
                        ' position alternates.
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 40, ch_Teki1_1_E55_B_Laser1_1_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 11 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 23 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                End If
                ' Ship 3 draws picLaser2_0_0 on backgrounds 1, 3, 4 and 5 alike. It also draws it
                ' for beams 6_0 and 6_1 on backgrounds 6 and 7.
                If m_Jiki_No = 3 Then
                    ' Each of the twelve tests is checked on every call, even after one has
                    ' matched, and And and Or evaluate both sides. Only the test that matches
                    ' draws.
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 0 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 12 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px, ch_Teki1_1_E55_B_Laser1_1_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    ' m_Jiki_No and m_Back_No are read on each call. Changing either mid-run
                    ' switches the image on the next call, while the counters carry on unchanged.
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 1 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 13 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 2 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 14 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 40, ch_Teki1_1_E55_B_Laser1_1_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    ' The height argument is the height count itself, and Py is the top edge, so
                    ' the beam grows downward and its bottom sits at Py + acnt.
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 3 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 15 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    '右シフト
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 4 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 16 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px, ch_Teki1_1_E55_B_Laser1_1_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 5 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 17 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 6 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 18 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 40, ch_Teki1_1_E55_B_Laser1_1_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 7 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 19 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    '左シフト
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 8 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 20 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px, ch_Teki1_1_E55_B_Laser1_1_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 9 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 21 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 10 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 22 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 40, ch_Teki1_1_E55_B_Laser1_1_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 11 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 23 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                End If
            End If

            ' Backgrounds 4 and 5 differ from 1 and 3 only for ship 1, which takes picLaser3_0_0
            ' instead of picLaser0_0_0. The widths and offsets are unchanged:
            ' ch_Teki1_1_55_Bakuhatuen1_1_0_MAX, 88 and 48 at 0, 20 and 40.
            If m_Back_No = 4 Or m_Back_No = 5 Then
                ' Ship 1 also draws picLaser3_0_0 for beams 6_0 and 6_1 on backgrounds 6 and 7.
                If m_Jiki_No = 1 Then
                    ' Draw timing here is the same as on backgrounds 1 and 3. Frame 12 comes on
                    ' call 12 at a height of 480, and frame 0 waits for the call that ends the
                    ' run.
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 0 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 12 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px, ch_Teki1_1_E55_B_Laser1_1_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    ' A run from zero draws 23 times: frames 1 to 22 on calls 1 to 22, then frame
                    ' 0 on call 23. Frame 1 is the first thing drawn, at a height of 40.
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 1 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 13 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 2 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 14 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 40, ch_Teki1_1_E55_B_Laser1_1_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 3 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 15 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    '右シフト
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 4 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 16 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px, ch_Teki1_1_E55_B_Laser1_1_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 5 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 17 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 6 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 18 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 40, ch_Teki1_1_E55_B_Laser1_1_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 7 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 19 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    '左シフト
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 8 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 20 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px, ch_Teki1_1_E55_B_Laser1_1_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 9 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 21 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 10 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 22 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 40, ch_Teki1_1_E55_B_Laser1_1_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 11 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 23 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                End If
                ' Ship 2 keeps picLaser4_0_0, unchanged from backgrounds 1 and 3.
                If m_Jiki_No = 2 Then
                    ' c is slot 51's explosion count. DisplayTeki1_1 raises it by 1 per call while
                    ' slot 51 explodes and leaves it at 23 once the slot is freed, so a beam drawn
                    ' during that countdown narrows step by step.
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 0 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 12 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px, ch_Teki1_1_E55_B_Laser1_1_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 1 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 13 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 2 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 14 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 40, ch_Teki1_1_E55_B_Laser1_1_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 3 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 15 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    '右シフト
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 4 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 16 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px, ch_Teki1_1_E55_B_Laser1_1_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 5 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 17 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 6 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 18 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 40, ch_Teki1_1_E55_B_Laser1_1_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 7 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 19 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    '左シフト
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 8 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 20 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px, ch_Teki1_1_E55_B_Laser1_1_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 9 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 21 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 10 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 22 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 40, ch_Teki1_1_E55_B_Laser1_1_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 11 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 23 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                End If
                ' Ship 3 keeps picLaser2_0_0, unchanged from backgrounds 1 and 3.
                If m_Jiki_No = 3 Then
                    ' This block and the ship 3 block for backgrounds 1 and 3 have to stay alike
                    ' for ship 3's beam to look the same on all four backgrounds.
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 0 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 12 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px, ch_Teki1_1_E55_B_Laser1_1_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 1 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 13 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 2 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 14 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 40, ch_Teki1_1_E55_B_Laser1_1_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 3 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 15 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    '右シフト
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 4 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 16 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px, ch_Teki1_1_E55_B_Laser1_1_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 5 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 17 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 6 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 18 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 40, ch_Teki1_1_E55_B_Laser1_1_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 7 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 19 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    '左シフト
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 8 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 20 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px, ch_Teki1_1_E55_B_Laser1_1_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 9 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 21 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 10 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 22 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 40, ch_Teki1_1_E55_B_Laser1_1_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 11 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 23 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                End If
            End If
            '背景NO03　レーザー自機３種　レベル1～レベル5
            If m_Back_No = 2 Then
                ' Background 2 switches to the _2 images and to fixed widths of 256, 216 and 176
                ' at offsets 0, 20 and 40, in place of ch_Teki1_1_55_Bakuhatuen1_1_0_MAX, 88 and
                ' 48. At c = 0 all three centre on Px+128 (0 + 128, 20 + 108, 40 + 88). The left
                ' edges never move, so at c = 4 the centres are Px+116, Px+120 and Px+124.
                If m_Jiki_No = 1 Then
                    '左シフト
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 0 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 12 Then
                        ' The three background-2 widths lose 6, 4 and 2 pixels per unit of c. They
                        ' stay positive while c is at most 42, 53 and 87 respectively.
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px, ch_Teki1_1_E55_B_Laser1_1_Py, 256 - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 1 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 13 Then
                        ' 216 − 4c at Px+20. At c = 0 it spans Px+20 to Px+236; at c = 10 it is
                        ' 176 wide.
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    ' At c = 20 all three background-2 widths meet at 136 (256 − 120, 216 − 80,
                    ' 176 − 40). The pulse then becomes a plain 20-pixel step right and back with
                    ' no change of width.
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 2 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 14 Then
                        ' 176 − 2c at Px+40. At c = 10 this gives 156, spanning Px+40 to Px+196.
                        ' That is the same right edge as the middle frame (176 wide from Px+20)
                        ' and the widest frame (196 wide from Px). At c = 0 the right edges
                        ' instead step by 20: Px+256, Px+236 and Px+216.
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 40, ch_Teki1_1_E55_B_Laser1_1_Py, 176 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    ' At c = 5 the middle frame is 196 wide, spanning Px+20 to Px+216.
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 3 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 15 Then
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    '右シフト
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 4 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 16 Then
                        ' At c = 5 the widest frame is 226 wide, spanning Px to Px+226.
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px, ch_Teki1_1_E55_B_Laser1_1_Py, 256 - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 5 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 17 Then
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    ' At c = 5 the narrow frame is 166 wide, spanning Px+40 to Px+206. Past c = 10
                    ' its right edge, Px+216 − 2c, passes the other two: at c = 15 the right edges
                    ' are Px+166, Px+176 and Px+186.
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 6 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 18 Then
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 40, ch_Teki1_1_E55_B_Laser1_1_Py, 176 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    ' At c = 23, the value DisplayTeki1_1 leaves once slot 51 is freed, the
                    ' background-2 widths are 118, 124 and 130.
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 7 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 19 Then
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    '左シフト
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 8 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 20 Then
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px, ch_Teki1_1_E55_B_Laser1_1_Py, 256 - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 9 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 21 Then
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 10 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 22 Then
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 40, ch_Teki1_1_E55_B_Laser1_1_Py, 176 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 11 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 23 Then
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                End If
                ' On background 2, ship 2 draws picLaser3_0_2, while on backgrounds 1, 3, 4 and 5
                ' it draws picLaser4_0_0. The image family changes along with the _2 suffix.
                If m_Jiki_No = 2 Then
                    '左シフト
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 0 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 12 Then
                        ' These widths do not read ch_Teki1_1_55_Bakuhatuen1_1_0_MAX, so changing
                        ' that value leaves background-2 beams unchanged.
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px, ch_Teki1_1_E55_B_Laser1_1_Py, 256 - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 1 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 13 Then
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 2 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 14 Then
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 40, ch_Teki1_1_E55_B_Laser1_1_Py, 176 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 3 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 15 Then
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    '右シフト
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 4 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 16 Then
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px, ch_Teki1_1_E55_B_Laser1_1_Py, 256 - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 5 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 17 Then
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 6 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 18 Then
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 40, ch_Teki1_1_E55_B_Laser1_1_Py, 176 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 7 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 19 Then
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    '左シフト
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 8 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 20 Then
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px, ch_Teki1_1_E55_B_Laser1_1_Py, 256 - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 9 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 21 Then
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 10 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 22 Then
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 40, ch_Teki1_1_E55_B_Laser1_1_Py, 176 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 11 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 23 Then
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                End If
                ' On background 2, ship 3 draws picLaser4_0_2, while elsewhere it draws
                ' picLaser2_0_0. Ship 1 keeps the picLaser0 family here, as on backgrounds 1 and
                ' 3.
                If m_Jiki_No = 3 Then
                    '左シフト
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 0 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 12 Then
                        ' Background 2 is the one background where all three beams can draw on the
                        ' same call. Beam 1_1 is painted first, and beams 6_0 and 6_1 go over it.
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px, ch_Teki1_1_E55_B_Laser1_1_Py, 256 - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 1 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 13 Then
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 2 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 14 Then
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 40, ch_Teki1_1_E55_B_Laser1_1_Py, 176 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 3 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 15 Then
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    '右シフト
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 4 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 16 Then
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px, ch_Teki1_1_E55_B_Laser1_1_Py, 256 - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 5 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 17 Then
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 6 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 18 Then
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 40, ch_Teki1_1_E55_B_Laser1_1_Py, 176 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 7 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 19 Then
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    '左シフト
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 8 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 20 Then
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px, ch_Teki1_1_E55_B_Laser1_1_Py, 256 - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 9 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 21 Then
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 10 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 22 Then
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 40, ch_Teki1_1_E55_B_Laser1_1_Py, 176 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_1_acnt2 = 11 Or ch_Teki1_1_E55_B_Laser1_1_acnt2 = 23 Then
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_1_Px + 20, ch_Teki1_1_E55_B_Laser1_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_1_acnt)
                    End If
                End If
            End If
        End If

        '55発射レーザー(弾と同じ)
        If ch_Teki1_1_E55_B_Laser1_6_0_Active = 1 And ch_Teki1_1_BonBon(55) = 0 Then
            ' Beam 6_0 runs the same clock as beam 1_1: +40 height and +1 frame per call, ending
            ' when the height reaches 4000 or the frame reaches 23. Its Active flag, counters, Px
            ' and Py are its own, so it can be mid-run while the others are idle. It still shares
            ' the BonBon(55) gate and the width reduction from ch_Teki1_1_BonBon_Cnt(51).
            If ch_Teki1_1_E55_B_Laser1_6_0_acnt >= 0 And ch_Teki1_1_E55_B_Laser1_6_0_acnt <= 4000 Then ch_Teki1_1_E55_B_Laser1_6_0_acnt += 40
            ' As for beam 1_1, a start at zero runs out of frames after 23 calls, at a height of
            ' 920, before this test can trip.
            If ch_Teki1_1_E55_B_Laser1_6_0_acnt >= 4000 Then
                ' As with beam 1_1, clearing Active here does not stop the rest of this call.
                ch_Teki1_1_E55_B_Laser1_6_0_acnt = 0
                ch_Teki1_1_E55_B_Laser1_6_0_Active = 0
            End If
            ' The frame count advances only from 0 to 23. A negative count leaves this beam
            ' undrawn until the height limit ends it.
            If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 >= 0 And ch_Teki1_1_E55_B_Laser1_6_0_acnt2 <= 23 Then ch_Teki1_1_E55_B_Laser1_6_0_acnt2 += 1
            ' The reset comes before drawing, so the call that ends beam 6_0 still draws frame 0
            ' at its current height.
            If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 >= 23 Then
                ' Only the frame count returns to 0 here. The height count keeps its value, 920
                ' for a run from zero.
                ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 0
                ch_Teki1_1_E55_B_Laser1_6_0_Active = 0
            End If
            '背景NO06 07　レーザー自機３種　レベル1～レベル5
            If m_Back_No = 6 Or m_Back_No = 7 Then
                ' Beams 6_0 and 6_1 draw only on backgrounds 6, 7 and 2. On 1, 3, 4 and 5, where
                ' beam 1_1 draws, these two still advance and can end without ever appearing. Here
                ' ship 1 uses picLaser3_0_0.
                If m_Jiki_No = 1 Then
                    ' DisplayTeki1_1_55_Laser1_6 in DisplayImage draws these same three shapes
                    ' from acnt2 Mod 4, choosing one picture per background where this block
                    ' chooses one per ship.
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 0 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 12 Then
                        ' On backgrounds 6 and 7 the widest frame reads the same
                        ' ch_Teki1_1_55_Bakuhatuen1_1_0_MAX as beam 1_1, so that value widens all
                        ' three beams together.
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px, ch_Teki1_1_E55_B_Laser1_6_0_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    ' From a zero start, frames 1 and 13 come on calls 1 and 13, at heights 40 and
                    ' 520.
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 1 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 13 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    ' Frames 2 and 14 come at heights 80 and 560.
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 2 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 14 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 40, ch_Teki1_1_E55_B_Laser1_6_0_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 3 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 15 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    ' Frames 4 and 16 come at heights 160 and 640.
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 4 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 16 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px, ch_Teki1_1_E55_B_Laser1_6_0_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 5 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 17 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    ' Frames 6 and 18 come at heights 240 and 720.
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 6 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 18 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 40, ch_Teki1_1_E55_B_Laser1_6_0_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 7 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 19 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    ' Frames 8 and 20 come at heights 320 and 800.
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 8 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 20 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px, ch_Teki1_1_E55_B_Laser1_6_0_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 9 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 21 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    ' Frames 10 and 22 come at heights 400 and 880.
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 10 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 22 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 40, ch_Teki1_1_E55_B_Laser1_6_0_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 11 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 23 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                End If
                ' On backgrounds 6 and 7, ship 2 draws picLaser4_0_0, the same image it uses for
                ' beam 1_1 on 1, 3, 4 and 5.
                If m_Jiki_No = 2 Then
                    ' Beam 6_0 reads c from slot 51 just as beam 1_1 does, so one explosion
                    ' narrows every beam drawn while it lasts.
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 0 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 12 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px, ch_Teki1_1_E55_B_Laser1_6_0_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 1 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 13 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 2 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 14 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 40, ch_Teki1_1_E55_B_Laser1_6_0_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 3 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 15 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 4 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 16 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px, ch_Teki1_1_E55_B_Laser1_6_0_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 5 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 17 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 6 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 18 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 40, ch_Teki1_1_E55_B_Laser1_6_0_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 7 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 19 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 8 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 20 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px, ch_Teki1_1_E55_B_Laser1_6_0_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 9 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 21 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 10 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 22 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 40, ch_Teki1_1_E55_B_Laser1_6_0_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 11 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 23 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                End If
                ' On backgrounds 6 and 7, ship 3 draws picLaser2_0_0.
                If m_Jiki_No = 3 Then
                    ' At c = 5 the three shapes on these backgrounds are
                    ' ch_Teki1_1_55_Bakuhatuen1_1_0_MAX − 30, 68 and 38 wide.
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 0 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 12 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px, ch_Teki1_1_E55_B_Laser1_6_0_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 1 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 13 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 2 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 14 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 40, ch_Teki1_1_E55_B_Laser1_6_0_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 3 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 15 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 4 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 16 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px, ch_Teki1_1_E55_B_Laser1_6_0_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 5 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 17 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 6 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 18 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 40, ch_Teki1_1_E55_B_Laser1_6_0_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 7 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 19 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 8 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 20 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px, ch_Teki1_1_E55_B_Laser1_6_0_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 9 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 21 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 10 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 22 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 40, ch_Teki1_1_E55_B_Laser1_6_0_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 11 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 23 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                End If
            End If
            '背景NO03　レーザー自機３種　レベル1～レベル5
            If m_Back_No = 2 Then
                ' Background 2 drawing for beam 6_0 matches beam 1_1 in images, offsets and
                ' widths, reading only this beam's Px, Py and counters. A change to one copy has
                ' to be repeated in the other two beams.
                If m_Jiki_No = 1 Then
                    '左シフト
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 0 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 12 Then
                        ' Frame 12 comes on call 12 at a height of 480. Frame 0 is drawn only on
                        ' the call that ends the run.
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px, ch_Teki1_1_E55_B_Laser1_6_0_Py, 256 - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 1 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 13 Then
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 2 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 14 Then
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 40, ch_Teki1_1_E55_B_Laser1_6_0_Py, 176 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 3 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 15 Then
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    '右シフト
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 4 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 16 Then
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px, ch_Teki1_1_E55_B_Laser1_6_0_Py, 256 - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 5 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 17 Then
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 6 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 18 Then
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 40, ch_Teki1_1_E55_B_Laser1_6_0_Py, 176 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 7 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 19 Then
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    '左シフト
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 8 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 20 Then
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px, ch_Teki1_1_E55_B_Laser1_6_0_Py, 256 - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 9 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 21 Then
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 10 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 22 Then
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 40, ch_Teki1_1_E55_B_Laser1_6_0_Py, 176 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 11 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 23 Then
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                End If
                ' Ship 2 on background 2 draws picLaser3_0_2, as it does for beam 1_1.
                If m_Jiki_No = 2 Then
                    '左シフト
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 0 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 12 Then
                        ' At c = 5 the background-2 frames are 226, 196 and 166 wide, ending at
                        ' Px+226, Px+216 and Px+206.
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px, ch_Teki1_1_E55_B_Laser1_6_0_Py, 256 - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 1 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 13 Then
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 2 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 14 Then
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 40, ch_Teki1_1_E55_B_Laser1_6_0_Py, 176 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 3 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 15 Then
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    '右シフト
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 4 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 16 Then
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px, ch_Teki1_1_E55_B_Laser1_6_0_Py, 256 - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 5 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 17 Then
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 6 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 18 Then
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 40, ch_Teki1_1_E55_B_Laser1_6_0_Py, 176 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 7 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 19 Then
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    '左シフト
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 8 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 20 Then
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px, ch_Teki1_1_E55_B_Laser1_6_0_Py, 256 - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 9 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 21 Then
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 10 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 22 Then
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 40, ch_Teki1_1_E55_B_Laser1_6_0_Py, 176 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 11 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 23 Then
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                End If
                ' Ship 3 on background 2 draws picLaser4_0_2, as it does for beam 1_1.
                If m_Jiki_No = 3 Then
                    '左シフト
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 0 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 12 Then
                        ' A run from zero on this background draws 23 times: frames 1 to 22, then
                        ' frame 0 at a height of 920.
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px, ch_Teki1_1_E55_B_Laser1_6_0_Py, 256 - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 1 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 13 Then
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 2 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 14 Then
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 40, ch_Teki1_1_E55_B_Laser1_6_0_Py, 176 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 3 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 15 Then
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    '右シフト
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 4 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 16 Then
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px, ch_Teki1_1_E55_B_Laser1_6_0_Py, 256 - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 5 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 17 Then
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 6 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 18 Then
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 40, ch_Teki1_1_E55_B_Laser1_6_0_Py, 176 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 7 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 19 Then
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    '左シフト
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 8 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 20 Then
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px, ch_Teki1_1_E55_B_Laser1_6_0_Py, 256 - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 9 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 21 Then
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 10 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 22 Then
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 40, ch_Teki1_1_E55_B_Laser1_6_0_Py, 176 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 11 Or ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 23 Then
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_0_Px + 20, ch_Teki1_1_E55_B_Laser1_6_0_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_0_acnt)
                    End If
                End If
            End If
        End If

        '55発射レーザー(弾と同じ)
        If ch_Teki1_1_E55_B_Laser1_6_1_Active = 1 And ch_Teki1_1_BonBon(55) = 0 Then
            ' Beam 6_1 repeats beam 6_0 with its own state. Two of these beams started with equal
            ' counters keep identical heights, frames and widths on every call.
            If ch_Teki1_1_E55_B_Laser1_6_1_acnt >= 0 And ch_Teki1_1_E55_B_Laser1_6_1_acnt <= 4000 Then ch_Teki1_1_E55_B_Laser1_6_1_acnt += 40
            ' Beam 6_1's height test mirrors beam 6_0's. From zero it reaches 920 when the frame
            ' limit ends it, well short of 4000.
            If ch_Teki1_1_E55_B_Laser1_6_1_acnt >= 4000 Then
                ch_Teki1_1_E55_B_Laser1_6_1_acnt = 0
                ch_Teki1_1_E55_B_Laser1_6_1_Active = 0
            End If
            If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 >= 0 And ch_Teki1_1_E55_B_Laser1_6_1_acnt2 <= 23 Then ch_Teki1_1_E55_B_Laser1_6_1_acnt2 += 1
            ' Each beam's frame count advances only inside its own block. Beams 6_0 and 6_1 stay
            ' in step only while both are started with equal counters and keep Active at 1 through
            ' the same calls.
            If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 >= 23 Then
                ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 0
                ch_Teki1_1_E55_B_Laser1_6_1_Active = 0
            End If
            '背景NO06 07　レーザー自機３種　レベル1～レベル5
            If m_Back_No = 6 Or m_Back_No = 7 Then
                ' Same ship-to-image table as beam 6_0 on backgrounds 6 and 7: picLaser3_0_0,
                ' picLaser4_0_0 and picLaser2_0_0 for ships 1, 2 and 3.
                If m_Jiki_No = 1 Then
                    '左シフト
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 0 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 12 Then
                        ' Here the picture depends only on the ship, so backgrounds 6 and 7 look
                        ' alike. DisplayTeki1_1_55_Laser1_6 instead picks its picture by
                        ' background.
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px, ch_Teki1_1_E55_B_Laser1_6_1_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    ' From a zero start, frames 1 and 13 come at heights 40 and 520.
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 1 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 13 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 2 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 14 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 40, ch_Teki1_1_E55_B_Laser1_6_1_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    ' Frames 3 and 15 come at heights 120 and 600.
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 3 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 15 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    '右シフト
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 4 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 16 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px, ch_Teki1_1_E55_B_Laser1_6_1_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    ' Frames 5 and 17 come at heights 200 and 680.
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 5 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 17 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 6 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 18 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 40, ch_Teki1_1_E55_B_Laser1_6_1_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    ' Frames 7 and 19 come at heights 280 and 760.
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 7 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 19 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    '左シフト
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 8 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 20 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px, ch_Teki1_1_E55_B_Laser1_6_1_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    ' Frames 9 and 21 come at heights 360 and 840.
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 9 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 21 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 10 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 22 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 40, ch_Teki1_1_E55_B_Laser1_6_1_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 11 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 23 Then
                        g.DrawImage(picLaser3_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                End If
                ' Ship 2 draws picLaser4_0_0, as for beam 6_0.
                If m_Jiki_No = 2 Then
                    ' At c = 15 the middle shape spans Px+20 to Px+48 and the narrow shape spans
                    ' Px+40 to Px+58.
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 0 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 12 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px, ch_Teki1_1_E55_B_Laser1_6_1_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 1 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 13 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 2 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 14 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 40, ch_Teki1_1_E55_B_Laser1_6_1_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 3 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 15 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 4 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 16 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px, ch_Teki1_1_E55_B_Laser1_6_1_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 5 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 17 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 6 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 18 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 40, ch_Teki1_1_E55_B_Laser1_6_1_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 7 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 19 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 8 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 20 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px, ch_Teki1_1_E55_B_Laser1_6_1_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 9 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 21 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 10 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 22 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 40, ch_Teki1_1_E55_B_Laser1_6_1_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 11 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 23 Then
                        g.DrawImage(picLaser4_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                End If
                ' Ship 3 draws picLaser2_0_0, as for beam 6_0.
                If m_Jiki_No = 3 Then
                    ' At c = 20 the middle and narrow shapes are both 8 wide, at Px+20 and Px+40.
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 0 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 12 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px, ch_Teki1_1_E55_B_Laser1_6_1_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 1 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 13 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 2 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 14 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 40, ch_Teki1_1_E55_B_Laser1_6_1_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 3 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 15 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 4 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 16 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px, ch_Teki1_1_E55_B_Laser1_6_1_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 5 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 17 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 6 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 18 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 40, ch_Teki1_1_E55_B_Laser1_6_1_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 7 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 19 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 8 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 20 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px, ch_Teki1_1_E55_B_Laser1_6_1_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 9 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 21 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 10 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 22 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 40, ch_Teki1_1_E55_B_Laser1_6_1_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 11 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 23 Then
                        g.DrawImage(picLaser2_0_0.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                End If
            End If
            '背景NO03　レーザー自機３種　レベル1～レベル5
            If m_Back_No = 2 Then
                ' Background 2 drawing for beam 6_1 matches the other two beams in images, offsets
                ' and widths. Only the Px, Py and counters it reads are its own.
                If m_Jiki_No = 1 Then
                    '左シフト
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 0 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 12 Then
                        ' At c = 20 the three background-2 widths are all 136, so only the left
                        ' edge moves: Px, Px+20, Px+40, then Px+20 again.
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px, ch_Teki1_1_E55_B_Laser1_6_1_Py, 256 - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 1 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 13 Then
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 2 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 14 Then
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 40, ch_Teki1_1_E55_B_Laser1_6_1_Py, 176 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 3 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 15 Then
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    '右シフト
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 4 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 16 Then
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px, ch_Teki1_1_E55_B_Laser1_6_1_Py, 256 - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 5 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 17 Then
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 6 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 18 Then
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 40, ch_Teki1_1_E55_B_Laser1_6_1_Py, 176 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 7 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 19 Then
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    '左シフト
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 8 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 20 Then
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px, ch_Teki1_1_E55_B_Laser1_6_1_Py, 256 - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 9 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 21 Then
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 10 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 22 Then
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 40, ch_Teki1_1_E55_B_Laser1_6_1_Py, 176 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 11 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 23 Then
                        g.DrawImage(picLaser0_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                End If
                ' Ship 2 on background 2 draws picLaser3_0_2, matching beams 1_1 and 6_0.
                If m_Jiki_No = 2 Then
                    '左シフト
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 0 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 12 Then
                        ' At c = 15 the background-2 right edges are Px+166, Px+176 and Px+186, so
                        ' the narrow frame reaches furthest right.
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px, ch_Teki1_1_E55_B_Laser1_6_1_Py, 256 - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 1 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 13 Then
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 2 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 14 Then
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 40, ch_Teki1_1_E55_B_Laser1_6_1_Py, 176 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 3 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 15 Then
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    '右シフト
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 4 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 16 Then
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px, ch_Teki1_1_E55_B_Laser1_6_1_Py, 256 - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 5 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 17 Then
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 6 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 18 Then
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 40, ch_Teki1_1_E55_B_Laser1_6_1_Py, 176 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 7 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 19 Then
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    '左シフト
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 8 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 20 Then
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px, ch_Teki1_1_E55_B_Laser1_6_1_Py, 256 - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 9 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 21 Then
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 10 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 22 Then
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 40, ch_Teki1_1_E55_B_Laser1_6_1_Py, 176 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 11 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 23 Then
                        g.DrawImage(picLaser3_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                End If
                ' Ship 3 on background 2 draws picLaser4_0_2, matching beams 1_1 and 6_0.
                If m_Jiki_No = 3 Then
                    '左シフト
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 0 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 12 Then
                        ' At c = 23 the background-2 widths are 118, 124 and 130.
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px, ch_Teki1_1_E55_B_Laser1_6_1_Py, 256 - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 1 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 13 Then
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 2 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 14 Then
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 40, ch_Teki1_1_E55_B_Laser1_6_1_Py, 176 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 3 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 15 Then
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    '右シフト
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 4 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 16 Then
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px, ch_Teki1_1_E55_B_Laser1_6_1_Py, 256 - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 5 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 17 Then
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 6 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 18 Then
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 40, ch_Teki1_1_E55_B_Laser1_6_1_Py, 176 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 7 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 19 Then
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    '左シフト
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 8 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 20 Then
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px, ch_Teki1_1_E55_B_Laser1_6_1_Py, 256 - 6 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 9 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 21 Then
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 10 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 22 Then
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 40, ch_Teki1_1_E55_B_Laser1_6_1_Py, 176 - 2 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                    If ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 11 Or ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 23 Then
                        ' From a zero start, frame 11 comes on call 11 at a height of 440, in the
                        ' middle shape.
                        g.DrawImage(picLaser4_0_2.Image, ch_Teki1_1_E55_B_Laser1_6_1_Px + 20, ch_Teki1_1_E55_B_Laser1_6_1_Py, 216 - 4 * ch_Teki1_1_BonBon_Cnt(51), ch_Teki1_1_E55_B_Laser1_6_1_acnt)
                    End If
                End If
            End If
        End If

        ' Releases the Graphics once all three beams are drawn. CanvasWork keeps what was painted.
        g.Dispose()
    End Sub

#End Region
#End Region


End Class
