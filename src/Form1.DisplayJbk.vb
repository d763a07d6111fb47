' Draws an animated object built from several images onto a working bitmap, but only while it is
' active, the background number is 1, 3, 5 or 7, and the game time is in 201–701 or 3701–4000.
' Each call advances a step counter whose phases push horizontal and vertical offsets out and
' back; the drawing then places mirrored image pairs around the position ch_Jbk1_1_Px/Py using
' those offsets.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub DisplayJbk(ByVal CanvasWork As System.Drawing.Bitmap)
        If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then
            If (m_GameTime >= 201 And m_GameTime <= 701) Or (m_GameTime >= 3701 And m_GameTime <= 4000) Then
                If ch_Jbk1_1_Active = 1 Then
                    ' The counter runs 1 to 81 and then drops to 0, so one cycle takes 81 calls.
                    ' Steps 31–40 and 71–80 change nothing and act as pauses.
                    ch_Jbk1_1_Rt1_1 += 1
                    ' Across steps 1–10, Rt1_2 grows by 20 in total, and steps 61–70 take the same
                    ' 20 back. Rt1_3 gains 20 in steps 21–30 and loses it in 41–50. Both therefore
                    ' end each cycle at their starting values.
                    If ch_Jbk1_1_Rt1_1 >= 1 And ch_Jbk1_1_Rt1_1 <= 10 Then
                        ch_Jbk1_1_Rt1_2 += 2
                    End If
                    If ch_Jbk1_1_Rt1_1 >= 11 And ch_Jbk1_1_Rt1_1 <= 20 Then
                        ch_Jbk1_1_Rt1_4 += 3
                    End If
                    If ch_Jbk1_1_Rt1_1 >= 21 And ch_Jbk1_1_Rt1_1 <= 30 Then
                        ch_Jbk1_1_Rt1_3 += 2
                        ch_Jbk1_1_Rt1_4 += 3
                    End If
                    If ch_Jbk1_1_Rt1_1 >= 41 And ch_Jbk1_1_Rt1_1 <= 50 Then
                        ch_Jbk1_1_Rt1_3 -= 2
                    End If
                    If ch_Jbk1_1_Rt1_1 >= 51 And ch_Jbk1_1_Rt1_1 <= 60 Then
                        ch_Jbk1_1_Rt1_4 -= 3
                    End If
                    If ch_Jbk1_1_Rt1_1 >= 61 And ch_Jbk1_1_Rt1_1 <= 70 Then
                        ch_Jbk1_1_Rt1_4 -= 3
                        ch_Jbk1_1_Rt1_2 -= 2
                    End If
                    If ch_Jbk1_1_Rt1_1 >= 81 Then
                        ch_Jbk1_1_Rt1_1 = 0
                    End If
                    ' When m_Jiki_No is 1 to 3, two shadows are drawn under the side platforms
                    ' before anything else. Each takes the 60×240 column starting at x =
                    ' 60*(m_Jiki_No-1); for example, 2 gives x = 60. That column is stretched to a
                    ' height of 25 × ch_Jbk1_1_BkfCn1_1.
                    Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                        '影表示
                        If m_Jiki_No >= 1 And m_Jiki_No <= 3 Then
                            '左
                            g.DrawImage(Me.picJbk1_1_0_Bkf1_0_0.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jbk1_1_Px - 20 - 50 + 5, ch_Jbk1_1_Py - 20 - 35 + 40), New System.Drawing.Size(60, 25 * ch_Jbk1_1_BkfCn1_1)), New System.Drawing.Rectangle(New System.Drawing.Point(60 * (m_Jiki_No - 1), 0), New System.Drawing.Size(60, 240)), System.Drawing.GraphicsUnit.Pixel)
                            '右
                            g.DrawImage(Me.picJbk1_1_0_Bkf1_0_0.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jbk1_1_Px - 20 + 50 + 5, ch_Jbk1_1_Py - 20 - 35 + 40), New System.Drawing.Size(60, 25 * ch_Jbk1_1_BkfCn1_1)), New System.Drawing.Rectangle(New System.Drawing.Point(60 * (m_Jiki_No - 1), 0), New System.Drawing.Size(60, 240)), System.Drawing.GraphicsUnit.Pixel)
                        End If
                        '足場
                        g.DrawImage(Me.picJbk1_1_0.Image, ch_Jbk1_1_Px - 20, ch_Jbk1_1_Py - 20, 70, 70)
                        ' The three platforms are drawn after the shadows so they cover them: one
                        ' at the centre and two raised 35 px, offset 50 px to the left and right.
                        g.DrawImage(Me.picJbk1_1_0.Image, ch_Jbk1_1_Px - 20 - 50, ch_Jbk1_1_Py - 20 - 35, 70, 70)
                        g.DrawImage(Me.picJbk1_1_0.Image, ch_Jbk1_1_Px - 20 + 50, ch_Jbk1_1_Py - 20 - 35, 70, 70)
                        ' Each pair mirrors about Px, so a rise in Rt1_2 moves the two images in
                        ' opposite horizontal directions. For example, at Rt1_2 = 20 this pair has
                        ' each moved 40 px toward the centre.
                        g.DrawImage(Me.picJbk1_1_5.Image, ch_Jbk1_1_Px - 23 - 150 + 2 * ch_Jbk1_1_Rt1_2, ch_Jbk1_1_Py - 52 - 30 - 2 * ch_Jbk1_1_Rt1_3, 77, 134)
                        g.DrawImage(Me.picJbk1_1_6.Image, ch_Jbk1_1_Px - 23 + 150 - 2 * ch_Jbk1_1_Rt1_2, ch_Jbk1_1_Py - 52 - 30 - 2 * ch_Jbk1_1_Rt1_3, 77, 134)
                        ' Rt1_3 lifts the previous pair (−2 per unit) but lowers this pair (+4)
                        ' and the next one (+3). At Rt1_3 = 20, this pair sits 80 px lower.
                        g.DrawImage(Me.picJbk1_1_4.Image, ch_Jbk1_1_Px - 20 - 90 + 2 * ch_Jbk1_1_Rt1_2, ch_Jbk1_1_Py - 80 - 320 + 4 * ch_Jbk1_1_Rt1_3, 70, 191)
                        g.DrawImage(Me.picJbk1_1_4.Image, ch_Jbk1_1_Px - 20 + 90 - 2 * ch_Jbk1_1_Rt1_2, ch_Jbk1_1_Py - 80 - 320 + 4 * ch_Jbk1_1_Rt1_3, 70, 191)
                        g.DrawImage(Me.picJbk1_1_3.Image, ch_Jbk1_1_Px - 20 - 60 - 2 * ch_Jbk1_1_Rt1_2, ch_Jbk1_1_Py - 55 - 195 + 3 * ch_Jbk1_1_Rt1_3, 70, 140)
                        g.DrawImage(Me.picJbk1_1_3.Image, ch_Jbk1_1_Px - 20 + 60 + 2 * ch_Jbk1_1_Rt1_2, ch_Jbk1_1_Py - 55 - 195 + 3 * ch_Jbk1_1_Rt1_3, 70, 140)
                        ' These two images move only horizontally, with the same pattern as the
                        ' 5/6 pair, and they are drawn last so they sit on top.
                        g.DrawImage(Me.picJbk1_1_1.Image, ch_Jbk1_1_Px - 50 - 120 + 2 * ch_Jbk1_1_Rt1_2, ch_Jbk1_1_Py - 55 - 95, 130, 140)
                        g.DrawImage(Me.picJbk1_1_2.Image, ch_Jbk1_1_Px - 50 + 120 - 2 * ch_Jbk1_1_Rt1_2, ch_Jbk1_1_Py - 55 - 95, 130, 140)
                    End Using
                End If
            End If
        End If
    End Sub

End Class
