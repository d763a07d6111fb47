Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region " メソッド "
    ''' <summary>
    ''' 敵（砲台以外）を、描画します。
    ''' </summary>
    Sub DisplayTeki1_1(ByVal CanvasWork As Bitmap)
        ' The thirteen movement groups of MoveTeki1_1, in order, each with its own picture; slot
        ' 55 is the stage's boss.
        Dim V_Pic() As PictureBox = {picTeki1_0_1, picTeki1_0_2, picTeki1_0_3, picTeki1_0_4, picTeki1_0_5, picTeki1_0_6, picTeki1_0_7, picTeki1_0_8, picTeki1_0_9, picTeki1_0_10, picTeki1_0_11, picTeki1_0_12, picTeki1_0_13}
        ' Last slot of each of the thirteen groups, in ascending order. The search below picks the
        ' first group whose last slot is at or above i, so slots 0–6 draw picTeki1_0_1, 7–10 draw
        ' picTeki1_0_2, and 46–54 draw picTeki1_0_13. Only i up to 54 is searched and 54 is the
        ' final entry, so k stops at 12 at most.
        Dim V_Last() As Integer = {6, 10, 14, 19, 23, 27, 30, 33, 36, 39, 42, 45, 54}
        ' Indexed by m_Back_No − 1, so backgrounds 1 to 7 each have a boss picture. Background 8
        ' passes the range test below, but the ElseIf keeps the boss undrawn there.
        Dim V_Boss() As PictureBox = {picEne1_1_0, picEne2_1_0, picEne3_1_0, picEne4_1_0, picEne5_1_0, picEne6_1_0, picEne7_1_0}
        Dim i, k As Integer
        ' Every sprite goes onto CanvasWork through this one Graphics, which is released at the
        ' end of the method.
        Dim g As Graphics = Graphics.FromImage(CanvasWork)

        ' Outside backgrounds 1 to 8 the loop does not run. No enemy is drawn and no explosion
        ' countdown advances, so a slot mid-countdown waits until the background is back in range.
        If m_Back_No >= 1 And m_Back_No <= 8 Then
            ' Slot 55 is included, so each per-slot array read here must reach index 55.
            For i = 0 To 55
                ' Only the exact value 1 counts as live. For any other value, both drawing and the
                ' countdown are skipped.
                If ch_Teki1_1_Active(i) = 1 Then
                    ' An exploding enemy is not drawn. Its slot only advances through the
                    ' countdown below.
                    If ch_Teki1_1_BonBon(i) = 0 Then
                        If i <= 54 Then
                            k = 0
                            ' Worked example: for i = 20 the loop passes 6, 10, 14 and 19, stops
                            ' at 23 and leaves k = 4, so picTeki1_0_5 is drawn. The table must
                            ' stay ascending, with 54 as its last entry, or k would run past the
                            ' end of V_Pic.
                            Do While i > V_Last(k)
                                k += 1
                            Loop
                            ' Each small enemy is stretched to 30 by 30 with its top-left at (Px,
                            ' Py), whatever the picture's own size.
                            g.DrawImage(V_Pic(k).Image, ch_Teki1_1_Px(i), ch_Teki1_1_Py(i), 30, 30)
                        ElseIf m_Back_No <= 7 Then
                            ' The boss covers the points its bullets and lasers start from.
                            g.DrawImage(V_Boss(m_Back_No - 1).Image, ch_Teki1_1_Px(i) + 15 - 230, ch_Teki1_1_Py(i) + 15 - 150, 460, 300)
                        End If
                    End If
                    ' The same countdown as DisplayTekiHou: the enemy holds still while the sparks,
                    ' the item drop and the boss's explosion read the count, then its slot is freed.
                    If ch_Teki1_1_BonBon(i) > 0 Then
                        ' Dx and Dy are zeroed on every countdown call, not just the first.
                        ch_Teki1_1_Dx(i) = 0
                        ch_Teki1_1_Dy(i) = 0
                        ' One step per call. From a count of 0, the slot is freed on the 22nd
                        ' call.
                        ch_Teki1_1_BonBon_Cnt(i) += 1
                        ' The >= test also frees a slot on its first countdown call if its count
                        ' was already 21 or more when the explosion began.
                        If ch_Teki1_1_BonBon_Cnt(i) >= 22 Then
                            ' Parks the freed slot where a 30-wide sprite is centred across a
                            ' field B270 wide, 2550 pixels above the top edge.
                            ch_Teki1_1_Px(i) = ((B270 - 30) / 2)
                            ch_Teki1_1_Py(i) = -2550
                            ch_Teki1_1_Mrt1_1(i) = 0
                            ch_Teki1_1_Mr1_1(i) = 0
                            ' The count is left at 23, not 0. If nothing resets it before the slot
                            ' explodes again, the first increment gives 24 and that countdown ends
                            ' on its first call. The beam widths in DisplayTeki1_1_55_Laser read
                            ' this count for slot 51.
                            ch_Teki1_1_BonBon_Cnt(i) = 23
                            ch_Teki1_1_BonBon(i) = 0
                            ' With Active at 0 the next pass skips this slot, so the reward below
                            ' is paid once per countdown.
                            ch_Teki1_1_Active(i) = 0
                            ' Each freed slot adds 32 to m_Score and 1 to m_Gekituisuu, and the
                            ' boss in slot 55 is no exception.
                            m_Score += 32 * 1
                            m_Gekituisuu += 1
                        End If
                    End If
                End If
            Next
        End If
        ' Only the Graphics is disposed. CanvasWork stays usable for the caller.
        g.Dispose()
    End Sub

    ''' <summary>
    ''' 敵の弾、ボスの大爆発、ステージ7のレイヤー、ボスのレーザー1_6_2～1_6_5を、描画します。
    ''' </summary>
    Sub DisplayImage(ByVal CanvasWork As Bitmap)
        ' One Graphics serves every layer below. Later draws cover earlier ones, so enemy bullets
        ' sit over the big explosion, and the four lasers sit over everything else this method
        ' paints.
        Dim V_Graphics As Graphics = Graphics.FromImage(CanvasWork)
        Dim i As Integer

        ' The stage-7 layer, two copies B480 apart as DisplayBack draws layer 0.
        If m_Back_No = 7 Then
            ' The pair covers Py − B480 to Py + B480, so any Py from 0 to B480 leaves no gap in
            ' the band from 0 to B480.
            V_Graphics.DrawImage(picBack0_0_3.Image, ch_Back0_0_3_Px, ch_Back0_0_3_Py - B480, B270, B480)
            V_Graphics.DrawImage(picBack0_0_3.Image, ch_Back0_0_3_Px, ch_Back0_0_3_Py, B270, B480)
        End If

        ' The boss's big explosion, drawn as DisplayTekiBakuhatu draws its largest sparks.
        For i = 0 To ch_Teki1_1_55_Bakuhatuen1_1_0_MAX
            ' Slots run from 0 to ch_Teki1_1_55_Bakuhatuen1_1_0_MAX inclusive. The same value also
            ' sets the widest beam width in DisplayTeki1_1_55_Laser and in
            ' DisplayTeki1_1_55_Laser1_6.
            If ch_Teki1_1_55_Bakuhatuen1_1_0_active(i) = 1 Then
                ' The source rectangle takes the 80-by-80 cell at column 5, row 0 of picZbak5b,
                ' pixels 400 to 479 across. It is drawn 80 by 80 with its centre on (x, y).
                V_Graphics.DrawImage(picZbak5b.Image, New Rectangle(New Point(ch_Teki1_1_55_Bakuhatuen1_1_0_x(i) - 40, ch_Teki1_1_55_Bakuhatuen1_1_0_y(i) - 40), New Size(80, 80)), New Rectangle(New Point(5 * 80, 0 * 80), New Size(80, 80)), GraphicsUnit.Pixel)
            End If
        Next

        ' Enemy bullets. Most families hit-test the centre x + 5, y + 5 and are drawn at (x, y);
        ' LW, TW and BW hit-test x, y itself and are drawn centred on it.
        DisplayTekiVal(V_Graphics, picZ_Val_01, ch_Teki1_1_V1_10_Val0_0_0_x, ch_Teki1_1_V1_10_Val0_0_0_y, ch_Teki1_1_V1_10_Val0_0_0_active)
        ' This call and the others without a sixth argument resolve to the overload that takes
        ' two-dimensional arrays.
        DisplayTekiVal(V_Graphics, picZ_Val_02, ch_Teki1_1_V_En_Val1_1_0_x, ch_Teki1_1_V_En_Val1_1_0_y, ch_Teki1_1_V_En_Val1_1_0_active)
        DisplayTekiVal(V_Graphics, picZ_Val_03, ch_Teki1_1_V36_Val0_0_0_x, ch_Teki1_1_V36_Val0_0_0_y, ch_Teki1_1_V36_Val0_0_0_active)
        DisplayTekiVal(V_Graphics, picZ_Val_03, ch_Teki1_1_V36_Val0_0_1_x, ch_Teki1_1_V36_Val0_0_1_y, ch_Teki1_1_V36_Val0_0_1_active)
        ' A centre of 0 puts the sprite's top-left at (x, y), the same placement the
        ' two-dimensional overload uses.
        DisplayTekiVal(V_Graphics, picZ_Val_04, ch_Teki1_1_55_V6_Val0_0_0_x, ch_Teki1_1_55_V6_Val0_0_0_y, ch_Teki1_1_55_V6_Val0_0_0_active, 0)
        DisplayTekiVal(V_Graphics, picZ_Val_04, ch_Teki1_1_55_V6_Val0_0_1_x, ch_Teki1_1_55_V6_Val0_0_1_y, ch_Teki1_1_55_V6_Val0_0_1_active, 0)
        DisplayTekiVal(V_Graphics, picZ_Val_04, ch_Teki1_1_55_V6_Val0_0_2_x, ch_Teki1_1_55_V6_Val0_0_2_y, ch_Teki1_1_55_V6_Val0_0_2_active, 0)
        DisplayTekiVal(V_Graphics, picZ_Val_04, ch_Teki1_1_55_V6_Val0_0_3_x, ch_Teki1_1_55_V6_Val0_0_3_y, ch_Teki1_1_55_V6_Val0_0_3_active, 0)
        ' A centre of 5 moves the sprite 5 left and 5 up, so a bullet at (100, 200) is drawn from
        ' (95, 195).
        DisplayTekiVal(V_Graphics, picZ_Val_05, ch_Teki1_1_55_V36_LW_Val0_0_0_x, ch_Teki1_1_55_V36_LW_Val0_0_0_y, ch_Teki1_1_55_V36_LW_Val0_0_0_active, 5)
        DisplayTekiVal(V_Graphics, picZ_Val_05, ch_Teki1_1_55_V36_LW_Val0_0_1_x, ch_Teki1_1_55_V36_LW_Val0_0_1_y, ch_Teki1_1_55_V36_LW_Val0_0_1_active, 5)
        DisplayTekiVal(V_Graphics, picZ_Val_06, ch_Teki1_1_55_V36_TW_Val0_0_0_x, ch_Teki1_1_55_V36_TW_Val0_0_0_y, ch_Teki1_1_55_V36_TW_Val0_0_0_active, 5)
        DisplayTekiVal(V_Graphics, picZ_Val_06, ch_Teki1_1_55_V36_TW_Val0_0_1_x, ch_Teki1_1_55_V36_TW_Val0_0_1_y, ch_Teki1_1_55_V36_TW_Val0_0_1_active, 5)
        DisplayTekiVal(V_Graphics, picZ_Val_06, ch_Teki1_1_55_V36_TW_Val0_0_2_x, ch_Teki1_1_55_V36_TW_Val0_0_2_y, ch_Teki1_1_55_V36_TW_Val0_0_2_active, 5)
        DisplayTekiVal(V_Graphics, picZ_Val_06, ch_Teki1_1_55_V36_TW_Val0_0_3_x, ch_Teki1_1_55_V36_TW_Val0_0_3_y, ch_Teki1_1_55_V36_TW_Val0_0_3_active, 5)
        DisplayTekiVal(V_Graphics, picZ_Val_07, ch_Teki1_1_55_V36_BW_Val0_0_0_x, ch_Teki1_1_55_V36_BW_Val0_0_0_y, ch_Teki1_1_55_V36_BW_Val0_0_0_active, 5)
        DisplayTekiVal(V_Graphics, picZ_Val_07, ch_Teki1_1_55_V36_BW_Val0_0_1_x, ch_Teki1_1_55_V36_BW_Val0_0_1_y, ch_Teki1_1_55_V36_BW_Val0_0_1_active, 5)
        DisplayTekiVal(V_Graphics, picZ_Val_07, ch_Teki1_1_55_V36_BW_Val0_0_2_x, ch_Teki1_1_55_V36_BW_Val0_0_2_y, ch_Teki1_1_55_V36_BW_Val0_0_2_active, 5)
        DisplayTekiVal(V_Graphics, picZ_Val_07, ch_Teki1_1_55_V36_BW_Val0_0_3_x, ch_Teki1_1_55_V36_BW_Val0_0_3_y, ch_Teki1_1_55_V36_BW_Val0_0_3_active, 5)

        ' Boss lasers 1_6_2 to 1_6_5 (stages 6 and 7), run as DisplayTeki1_1_55_Laser runs 1_6_0
        ' and 1_6_1, each with its own picture per stage.
        DisplayTeki1_1_55_Laser1_6(V_Graphics, ch_Teki1_1_E55_B_Laser1_6_2_Active, ch_Teki1_1_E55_B_Laser1_6_2_acnt, ch_Teki1_1_E55_B_Laser1_6_2_acnt2, ch_Teki1_1_E55_B_Laser1_6_2_Px, ch_Teki1_1_E55_B_Laser1_6_2_Py, picLaser0_0_1, picLaser1_0_0)
        DisplayTeki1_1_55_Laser1_6(V_Graphics, ch_Teki1_1_E55_B_Laser1_6_3_Active, ch_Teki1_1_E55_B_Laser1_6_3_acnt, ch_Teki1_1_E55_B_Laser1_6_3_acnt2, ch_Teki1_1_E55_B_Laser1_6_3_Px, ch_Teki1_1_E55_B_Laser1_6_3_Py, picLaser1_0_1, picLaser1_0_2)
        DisplayTeki1_1_55_Laser1_6(V_Graphics, ch_Teki1_1_E55_B_Laser1_6_4_Active, ch_Teki1_1_E55_B_Laser1_6_4_acnt, ch_Teki1_1_E55_B_Laser1_6_4_acnt2, ch_Teki1_1_E55_B_Laser1_6_4_Px, ch_Teki1_1_E55_B_Laser1_6_4_Py, picLaser2_0_1, picLaser2_0_2)
        DisplayTeki1_1_55_Laser1_6(V_Graphics, ch_Teki1_1_E55_B_Laser1_6_5_Active, ch_Teki1_1_E55_B_Laser1_6_5_acnt, ch_Teki1_1_E55_B_Laser1_6_5_acnt2, ch_Teki1_1_E55_B_Laser1_6_5_Px, ch_Teki1_1_E55_B_Laser1_6_5_Py, picLaser3_0_1, picLaser4_0_1)
        ' The Graphics is released after the last laser, and the bitmap keeps everything drawn.
        V_Graphics.Dispose()
    End Sub

    ''' <summary>
    ''' Walks every cell of V_active by its upper bounds, so V_x and V_y need at least the same
    ''' bounds. Every sprite is stretched to PicChr_Teki1_W by PicChr_Teki1_H.
    ''' </summary>
    Sub DisplayTekiVal(ByVal V_Graphics As Graphics, ByVal V_Pic As PictureBox, ByVal V_x(,) As Integer, ByVal V_y(,) As Integer, ByVal V_active(,) As Integer)
        For i As Integer = 0 To V_active.GetUpperBound(0)
            For j As Integer = 0 To V_active.GetUpperBound(1)
                If V_active(i, j) = 1 Then V_Graphics.DrawImage(V_Pic.Image, V_x(i, j), V_y(i, j), PicChr_Teki1_W, PicChr_Teki1_H)
            Next
        Next
    End Sub

    ''' <summary>
    ''' One-dimensional form that subtracts V_Centre from both coordinates before drawing.
    ''' </summary>
    Sub DisplayTekiVal(ByVal V_Graphics As Graphics, ByVal V_Pic As PictureBox, ByVal V_x() As Integer, ByVal V_y() As Integer, ByVal V_active() As Integer, ByVal V_Centre As Integer)
        For i As Integer = 0 To V_active.GetUpperBound(0)
            If V_active(i) = 1 Then V_Graphics.DrawImage(V_Pic.Image, V_x(i) - V_Centre, V_y(i) - V_Centre, PicChr_Teki1_W, PicChr_Teki1_H)
        Next
    End Sub

    ''' <summary>
    ''' Active and both counters are ByRef, so the changes made here land in the fields DisplayImage
    ''' passes. Px and Py are only read. V_Pic6 is drawn on background 6 and V_Pic7 on background 7.
    ''' </summary>
    Sub DisplayTeki1_1_55_Laser1_6(ByVal V_Graphics As Graphics, ByRef V_Active As Integer, ByRef V_acnt As Integer, ByRef V_acnt2 As Integer, ByVal V_Px As Integer, ByVal V_Py As Integer, ByVal V_Pic6 As PictureBox, ByVal V_Pic7 As PictureBox)
        If V_Active = 1 And ch_Teki1_1_BonBon(55) = 0 Then
            ' The height and frame rules match beam 1_1 in DisplayTeki1_1_55_Laser line for line.
            ' A change to either clock has to be repeated in the other.
            If V_acnt >= 0 And V_acnt <= 4000 Then V_acnt += 40
            If V_acnt >= 4000 Then
                V_acnt = 0
                V_Active = 0
            End If
            If V_acnt2 >= 0 And V_acnt2 <= 23 Then V_acnt2 += 1
            If V_acnt2 >= 23 Then
                V_acnt2 = 0
                V_Active = 0
            End If
            ' On other backgrounds the counters still advance, so the beam can end without ever
            ' being drawn.
            If m_Back_No = 6 Or m_Back_No = 7 Then
                Dim V_Pic As PictureBox = If(m_Back_No = 6, V_Pic6, V_Pic7)
                ' The same pulse as the siblings: widest, middle, narrowest, middle.
                Select Case V_acnt2 Mod 4
                    ' Remainder 0 covers frames 0, 4, 8, 12, 16 and 20, the same widest frames as
                    ' the paired tests of the long method. A negative frame count gives a negative
                    ' remainder and falls to Case Else.
                    Case 0
                        V_Graphics.DrawImage(V_Pic.Image, V_Px, V_Py, ch_Teki1_1_55_Bakuhatuen1_1_0_MAX - 6 * ch_Teki1_1_BonBon_Cnt(51), V_acnt)
                    ' Remainder 2 gives frames 2, 6, 10, 14, 18 and 22, the narrowest shape at Px
                    ' + 40.
                    Case 2
                        V_Graphics.DrawImage(V_Pic.Image, V_Px + 40, V_Py, 48 - 2 * ch_Teki1_1_BonBon_Cnt(51), V_acnt)
                    ' Remainders 1 and 3 both take the middle shape at Px + 20.
                    Case Else
                        V_Graphics.DrawImage(V_Pic.Image, V_Px + 20, V_Py, 88 - 4 * ch_Teki1_1_BonBon_Cnt(51), V_acnt)
                End Select
            End If
        End If
    End Sub
#End Region
End Class
