' Draws the per-frame overlay effects onto the game canvas bitmap. These are the enemy damage
' bursts from three shot groups, the laser beams with their impact flash and hit particles,
' rotating lock-on markers on locked enemies, and a four-piece lock panel near the player. Every
' value comes from Form1 fields shared with the rest of the game. The only one written back is
' bl_Ray2_ww1_stf, moved from 1 to 2 once its impact image is drawn. The phases run in a fixed
' order (bursts, beams, particles, markers, panel), so each later phase paints over the earlier
' ones on the same bitmap.
Imports System.Drawing.Drawing2D

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "DisplayLock_Laser_Hahen"
    ''' <summary>
    ''' Paints directly into CanvasWork and returns nothing, so the caller must present the bitmap
    ''' after this call. Each phase has its own switch (m_Teki_Bakuen_On, m_Laser_On, m_Lock_On) and
    ''' a game-time window. The laser, marker and panel phases also branch on m_Jiki_No, and only
    ''' the values 1, 2 and 3 draw anything there; any other value skips those images.
    ''' </summary>
    Public Sub DisplayLock_Laser_Hahen(ByVal CanvasWork As Bitmap)

        '-------------------------------------
        '爆発表示0523
        '-------------------------------------
        If (m_Teki_Bakuen_On = 1) Then

            'ダメージ爆発
            For 敵 = 0 To ch_Teki1_1_MAX
                ' The burst arrays are indexed (enemy, 時間X, 時間Y), so each must be sized at least
                ' (ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_1_7Wt1_1_MAX, 7). 時間Y runs over eight growth
                ' stages of one burst.
                For 時間X = 0 To ch_Jiki1_1_Shot1_1_7Wt1_1_MAX
                    For 時間Y = 0 To 7
                        ' Only an active flag of exactly 1 draws; any other value in the flag
                        ' array is treated as off.
                        If (ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Active(敵, 時間X, 時間Y) = 1) Then
                            '画像の座標を設定し、画像を表示します。
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            ' The square grows with 時間Y while staying centred on (Px, Py): side =
                            ' 4 + 2*時間Y and offset = 2 + 時間Y. For 時間Y = 0 it is 4x4 at Px-2; for
                            ' 時間Y = 7 it is 18x18 at Px-9, whose centre is still Px.
                            g.DrawImage(Me.picMyshot1ygr_s.Image, ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Px(敵, 時間X, 時間Y) - 2 - 時間Y, ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Py(敵, 時間X, 時間Y) - 2 - 時間Y, 2 * 2 + 2 * 時間Y, 2 * 2 + 2 * 時間Y)
                            ' A fresh Graphics is opened and released for every single sprite, so
                            ' no transform or clip can leak from one draw to the next.
                            g.Dispose()
                        End If
                    Next 時間Y
                Next 時間X
            Next 敵

            ' Same burst drawing as above for the second shot group, with its own Max bound and
            ' arrays but the same image and growth rule.
            For 敵 = 0 To ch_Teki1_1_MAX
                For 時間X = 0 To ch_Jiki1_1_Shot1_1_5Wt1_1_MAX
                    For 時間Y = 0 To 7
                        If (ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Active(敵, 時間X, 時間Y) = 1) Then
                            '画像の座標を設定し、画像を表示します。
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            ' Identical size rule to the first group: 4 + 2*時間Y pixels square,
                            ' centred on the stored point.
                            g.DrawImage(Me.picMyshot1ygr_s.Image, ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Px(敵, 時間X, 時間Y) - 2 - 時間Y, ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Py(敵, 時間X, 時間Y) - 2 - 時間Y, 2 * 2 + 2 * 時間Y, 2 * 2 + 2 * 時間Y)
                            g.Dispose()
                        End If
                    Next 時間Y
                Next 時間X
            Next 敵

            ' Third shot group, drawn last of the bursts so it sits on top of the other two where
            ' they overlap.
            For 敵 = 0 To ch_Teki1_1_MAX
                For 時間X = 0 To ch_Jiki1_1_Shot1_1_3Wt1_1_MAX
                    For 時間Y = 0 To 7
                        If (ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Active(敵, 時間X, 時間Y) = 1) Then
                            '画像の座標を設定し、画像を表示します。
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            ' Same centred growth rule; only the source arrays differ.
                            g.DrawImage(Me.picMyshot1ygr_s.Image, ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Px(敵, 時間X, 時間Y) - 2 - 時間Y, ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Py(敵, 時間X, 時間Y) - 2 - 時間Y, 2 * 2 + 2 * 時間Y, 2 * 2 + 2 * 時間Y)
                            g.Dispose()
                        End If
                    Next 時間Y
                Next 時間X
            Next 敵

        End If

        '-------------------------------------
        'レーザー表示
        '-------------------------------------
        If (m_GameTime >= 201) Then

            ' Both gates must hold: game time at least 201 and the laser switch on. The beams and
            ' the hit particles below share this gate.
            If (m_Laser_On = 1) Then
                ' The enemy range here is fixed at 0..55, not ch_Teki1_1_MAX, so the ray arrays,
                ' ch_Teki1_1_Active and ch_Teki1_1_BonBon must all accept index 55.
                For 敵 = 0 To 55
                    For レイカウント = 0 To 18

                        ' Ray slots 0, 17 and 18 are looped over but never drawn; only slots 1
                        ' through 16 reach the drawing code.
                        If (レイカウント >= 1 And レイカウント <= 16) Then

                            ' A beam is drawn only while its slot is active, its enemy is active
                            ' and that enemy's BonBon value is 0. Visual Basic's And evaluates all
                            ' three operands, so every array is read even when the first test
                            ' fails.
                            If (sp_bl_1y_Ray2_ww1_active(敵, レイカウント) = 1) And (ch_Teki1_1_Active(敵) = 1) And (ch_Teki1_1_BonBon(敵) = 0) Then

                                If (m_Jiki_No = 1) Then
                                    '画像の回転 
                                    Dim MatrixTemp As Matrix = New Matrix()
                                    ' The beam angle is the sum of two radian values converted to
                                    ' degrees, plus 90, applied about the beam's own point. For
                                    ' example, Dr + Dr2 = π/2 gives 90 + 90 = 180 degrees.
                                    ' Rotating about the point makes the sprite turn in place
                                    ' rather than swing around the canvas origin.
                                    MatrixTemp.RotateAt(CSng((90) + (bl_Ray2_ww1_Dr(敵, レイカウント) + bl_Ray2_ww1_Dr2(敵, レイカウント)) * 180 / (Math.PI)), New Point(sp_bl_1y_Ray2_ww1_x(敵, レイカウント), sp_bl_1y_Ray2_ww1_y(敵, レイカウント)))
                                    Dim g As Graphics = Graphics.FromImage(CanvasWork)
                                    ' The transform applies to every later draw on this Graphics,
                                    ' so the impact image below is rotated with the beam as one
                                    ' unit.
                                    g.Transform = MatrixTemp

                                    ' The beam sprite is 20x50, placed at (x-10, y-25) so its
                                    ' centre is the rotation point.
                                    g.DrawImage(picJ_L_1_1.Image, CSng(sp_bl_1y_Ray2_ww1_x(敵, レイカウント) - 10), CSng(sp_bl_1y_Ray2_ww1_y(敵, レイカウント) - 25), 20, 50)

                                    ' When the flag is 1, the impact image is drawn on this frame
                                    ' only and the flag is then set to 2. This method never sets
                                    ' it back to 1.
                                    If (bl_Ray2_ww1_stf(敵, レイカウント) = 1) Then
                                        ' Offsets in the rotated frame: x-12 with width 24 centres
                                        ' the flash horizontally; y-25+40-12 = y+3 with height 32
                                        ' covers y+3..y+35, overlapping the beam's far end at
                                        ' y+25.
                                        g.DrawImage(Me.picMyshot1ygmb.Image, CSng(sp_bl_1y_Ray2_ww1_x(敵, レイカウント) - 12), CSng(sp_bl_1y_Ray2_ww1_y(敵, レイカウント) - 25 + 40 - 12), 12 * 2, 16 * 2)
                                        ' Setting 2 right after drawing prevents the same impact
                                        ' from being drawn again on following frames.
                                        bl_Ray2_ww1_stf(敵, レイカウント) = 2
                                    End If
                                    ' The Graphics and the Matrix are both released here because a
                                    ' new pair is built for every beam.
                                    g.Dispose()
                                    MatrixTemp.Dispose()
                                End If

                                ' Same beam drawing for the second player type, with its own beam
                                ' image and impact image.
                                If (m_Jiki_No = 2) Then
                                    '画像の回転 
                                    Dim MatrixTemp As Matrix = New Matrix()
                                    ' Same angle rule: (Dr + Dr2) radians to degrees, plus 90,
                                    ' about the beam point.
                                    MatrixTemp.RotateAt(CSng((90) + (bl_Ray2_ww1_Dr(敵, レイカウント) + bl_Ray2_ww1_Dr2(敵, レイカウント)) * 180 / (Math.PI)), New Point(sp_bl_1y_Ray2_ww1_x(敵, レイカウント), sp_bl_1y_Ray2_ww1_y(敵, レイカウント)))
                                    Dim g As Graphics = Graphics.FromImage(CanvasWork)
                                    g.Transform = MatrixTemp

                                    g.DrawImage(picJ_L_1_2.Image, CSng(sp_bl_1y_Ray2_ww1_x(敵, レイカウント) - 10), CSng(sp_bl_1y_Ray2_ww1_y(敵, レイカウント) - 25), 20, 50)

                                    If (bl_Ray2_ww1_stf(敵, レイカウント) = 1) Then
                                        ' Same 24x32 flash placement at (x-12, y+3) in the rotated
                                        ' frame.
                                        g.DrawImage(Me.picMyshot1yg.Image, CSng(sp_bl_1y_Ray2_ww1_x(敵, レイカウント) - 12), CSng(sp_bl_1y_Ray2_ww1_y(敵, レイカウント) - 25 + 40 - 12), 12 * 2, 16 * 2)


                                        ' Marks the impact as drawn, so this player type also
                                        ' shows it on one frame only.
                                        bl_Ray2_ww1_stf(敵, レイカウント) = 2

                                    End If
                                    g.Dispose()
                                    MatrixTemp.Dispose()
                                End If

                                ' Third player type, again with its own beam and impact images.
                                If (m_Jiki_No = 3) Then
                                    '画像の回転 
                                    Dim MatrixTemp As Matrix = New Matrix()
                                    ' Same rotation rule as the other two player types.
                                    MatrixTemp.RotateAt(CSng((90) + (bl_Ray2_ww1_Dr(敵, レイカウント) + bl_Ray2_ww1_Dr2(敵, レイカウント)) * 180 / (Math.PI)), New Point(sp_bl_1y_Ray2_ww1_x(敵, レイカウント), sp_bl_1y_Ray2_ww1_y(敵, レイカウント)))
                                    Dim g As Graphics = Graphics.FromImage(CanvasWork)
                                    g.Transform = MatrixTemp

                                    g.DrawImage(picJ_L_1_3.Image, CSng(sp_bl_1y_Ray2_ww1_x(敵, レイカウント) - 10), CSng(sp_bl_1y_Ray2_ww1_y(敵, レイカウント) - 25), 20, 50)

                                    If (bl_Ray2_ww1_stf(敵, レイカウント) = 1) Then
                                        ' Same one-frame impact placement.
                                        g.DrawImage(Me.picMyshot1ygy.Image, CSng(sp_bl_1y_Ray2_ww1_x(敵, レイカウント) - 12), CSng(sp_bl_1y_Ray2_ww1_y(敵, レイカウント) - 25 + 40 - 12), 12 * 2, 16 * 2)


                                        ' Flag moves to 2 after the flash is drawn.
                                        bl_Ray2_ww1_stf(敵, レイカウント) = 2

                                    End If
                                    g.Dispose()
                                    MatrixTemp.Dispose()
                                End If

                            End If
                        End If
                    Next
                Next

                ' A second pass over the same enemy and ray ranges, run only after all beams are
                ' painted, so the hit particles always appear above the beams.
                For 敵 = 0 To 55
                    For レイカウント = 0 To 18

                        If (レイカウント >= 1 And レイカウント <= 16) Then
                            '自機への表示
                            For 時間Y = 0 To 7

                                ' Unlike the beams, particles check only their own flag. They keep
                                ' drawing after the enemy becomes inactive or its BonBon value
                                ' changes.
                                If (ch_Jiki1_1_Stb1_1_RayShot1_1_Active(敵, レイカウント, 時間Y) = 1) Then
                                    If (m_Jiki_No = 1) Then
                                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                                        ' Side 2*時間Y centred on (Px, Py) gives no visible image at
                                        ' 時間Y = 0, and 14x14 at Px-7 at 時間Y = 7. This is slightly
                                        ' smaller than the burst rule above, which adds 4.
                                        g.DrawImage(Me.picMyshot1ygb.Image, ch_Jiki1_1_Stb1_1_RayShot1_1_Px(敵, レイカウント, 時間Y) - 時間Y, ch_Jiki1_1_Stb1_1_RayShot1_1_Py(敵, レイカウント, 時間Y) - 時間Y, 2 * 時間Y, 2 * 時間Y)
                                        g.Dispose()

                                    End If
                                    If (m_Jiki_No = 2) Then
                                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                                        ' Same particle size rule with the second player type's
                                        ' image.
                                        g.DrawImage(Me.picMyshot1yg.Image, ch_Jiki1_1_Stb1_1_RayShot1_1_Px(敵, レイカウント, 時間Y) - 時間Y, ch_Jiki1_1_Stb1_1_RayShot1_1_Py(敵, レイカウント, 時間Y) - 時間Y, 2 * 時間Y, 2 * 時間Y)
                                        g.Dispose()

                                    End If
                                    If (m_Jiki_No = 3) Then
                                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                                        ' Same particle size rule with the third player type's
                                        ' image.
                                        g.DrawImage(Me.picMyshot1ygy.Image, ch_Jiki1_1_Stb1_1_RayShot1_1_Px(敵, レイカウント, 時間Y) - 時間Y, ch_Jiki1_1_Stb1_1_RayShot1_1_Py(敵, レイカウント, 時間Y) - 時間Y, 2 * 時間Y, 2 * 時間Y)
                                        g.Dispose()

                                    End If

                                End If

                            Next

                        End If
                    Next
                Next

            End If

        End If

        '*********************************************
        'ボン目標４正３角形（ロック表示）
        '*********************************************

        If (m_Lock_On = 1) Then
            ' Markers are shown only from game time 201 through 3900, unlike the lasers, which
            ' have no upper time limit.
            If (m_GameTime >= 201) And (m_GameTime <= 3900) Then

                ' This loop uses ch_Teki1_1_MAX as its bound, unlike the fixed 0..55 used by the
                ' laser passes.
                For 敵 = 0 To ch_Teki1_1_MAX
                    If (ch_Jiki1_1_Lock1_1_Active(敵) = 1) Then

                        ' BonBon_Cnt must be within 0..20 for a marker to be drawn; outside that
                        ' range the lock flag alone is not enough.
                        If (ch_Teki1_1_BonBon_Cnt(敵) >= 0) And (ch_Teki1_1_BonBon_Cnt(敵) <= 20) Then

                            ' Each player type draws the same marker geometry with its own marker
                            ' image.
                            If (m_Jiki_No = 1) Then
                                '背景回転1
                                If (((m_Back_No = 1) Or (m_Back_No = 3) Or (m_Back_No = 5) Or (m_Back_No = 7))) Then

                                    '画像の回転 
                                    Dim MatrixTemp As Matrix = New Matrix()
                                    ' The rotation is 18 degrees per unit of cn, about the
                                    ' marker's centre. For example, cn = 5 gives 90 degrees and cn
                                    ' = 20 gives a full 360.
                                    MatrixTemp.RotateAt(CSng(18 * (ch_Jiki1_1_Lock1_1_cn(敵))), New Point(ch_Jiki1_1_Lock1_1_x(敵), ch_Jiki1_1_Lock1_1_y(敵)))
                                    Dim g As Graphics = Graphics.FromImage(CanvasWork)
                                    g.Transform = MatrixTemp
                                    ' With d = cn - BonBon_Cnt, the marker is 4d square at (x -
                                    ' 2d, y - 2d), centred on (x, y). For example, cn = 10 and
                                    ' BonBon_Cnt = 3 give a 28x28 marker at x-14. As BonBon_Cnt
                                    ' rises toward cn the marker shrinks, reaching zero size when
                                    ' they are equal.
                                    g.DrawImage(Me.picLockMk1_1.Image, ch_Jiki1_1_Lock1_1_x(敵) - 1 * 2 * (ch_Jiki1_1_Lock1_1_cn(敵)) + 1 * 2 * (ch_Teki1_1_BonBon_Cnt(敵)), ch_Jiki1_1_Lock1_1_y(敵) - 1 * 2 * (ch_Jiki1_1_Lock1_1_cn(敵)) + 1 * 2 * (ch_Teki1_1_BonBon_Cnt(敵)), 4 * (ch_Jiki1_1_Lock1_1_cn(敵)) - 4 * (ch_Teki1_1_BonBon_Cnt(敵)), 4 * (ch_Jiki1_1_Lock1_1_cn(敵)) - 4 * (ch_Teki1_1_BonBon_Cnt(敵)))
                                    g.Dispose()
                                    MatrixTemp.Dispose()

                                Else
                                    ' Backgrounds other than 1, 3, 5 and 7 get the same centred,
                                    ' shrinking marker without rotation.
                                    Dim g As Graphics = Graphics.FromImage(CanvasWork)
                                    g.DrawImage(Me.picLockMk1_1.Image, ch_Jiki1_1_Lock1_1_x(敵) - 1 * 2 * (ch_Jiki1_1_Lock1_1_cn(敵)) + 1 * 2 * (ch_Teki1_1_BonBon_Cnt(敵)), ch_Jiki1_1_Lock1_1_y(敵) - 1 * 2 * (ch_Jiki1_1_Lock1_1_cn(敵)) + 1 * 2 * (ch_Teki1_1_BonBon_Cnt(敵)), 4 * (ch_Jiki1_1_Lock1_1_cn(敵)) - 4 * (ch_Teki1_1_BonBon_Cnt(敵)), 4 * (ch_Jiki1_1_Lock1_1_cn(敵)) - 4 * (ch_Teki1_1_BonBon_Cnt(敵)))
                                    g.Dispose()

                                End If


                            End If

                            ' Second player type, with the same rotate-or-plain choice by
                            ' background number.
                            If (m_Jiki_No = 2) Then
                                '背景回転1
                                If (((m_Back_No = 1) Or (m_Back_No = 3) Or (m_Back_No = 5) Or (m_Back_No = 7))) Then

                                    '画像の回転 
                                    Dim MatrixTemp As Matrix = New Matrix()
                                    ' Same 18 degrees per cn unit.
                                    MatrixTemp.RotateAt(CSng(18 * (ch_Jiki1_1_Lock1_1_cn(敵))), New Point(ch_Jiki1_1_Lock1_1_x(敵), ch_Jiki1_1_Lock1_1_y(敵)))
                                    Dim g As Graphics = Graphics.FromImage(CanvasWork)
                                    g.Transform = MatrixTemp
                                    ' Same centred 4d-square geometry with this player type's
                                    ' image.
                                    g.DrawImage(Me.picLockMk1_2.Image, ch_Jiki1_1_Lock1_1_x(敵) - 1 * 2 * (ch_Jiki1_1_Lock1_1_cn(敵)) + 1 * 2 * (ch_Teki1_1_BonBon_Cnt(敵)), ch_Jiki1_1_Lock1_1_y(敵) - 1 * 2 * (ch_Jiki1_1_Lock1_1_cn(敵)) + 1 * 2 * (ch_Teki1_1_BonBon_Cnt(敵)), 4 * (ch_Jiki1_1_Lock1_1_cn(敵)) - 4 * (ch_Teki1_1_BonBon_Cnt(敵)), 4 * (ch_Jiki1_1_Lock1_1_cn(敵)) - 4 * (ch_Teki1_1_BonBon_Cnt(敵)))
                                    g.Dispose()
                                    MatrixTemp.Dispose()

                                Else

                                    ' Same unrotated fallback for the even or other background
                                    ' numbers.
                                    Dim g As Graphics = Graphics.FromImage(CanvasWork)
                                    g.DrawImage(Me.picLockMk1_2.Image, ch_Jiki1_1_Lock1_1_x(敵) - 1 * 2 * (ch_Jiki1_1_Lock1_1_cn(敵)) + 1 * 2 * (ch_Teki1_1_BonBon_Cnt(敵)), ch_Jiki1_1_Lock1_1_y(敵) - 1 * 2 * (ch_Jiki1_1_Lock1_1_cn(敵)) + 1 * 2 * (ch_Teki1_1_BonBon_Cnt(敵)), 4 * (ch_Jiki1_1_Lock1_1_cn(敵)) - 4 * (ch_Teki1_1_BonBon_Cnt(敵)), 4 * (ch_Jiki1_1_Lock1_1_cn(敵)) - 4 * (ch_Teki1_1_BonBon_Cnt(敵)))
                                    g.Dispose()

                                End If

                            End If

                            ' Third player type, with the same marker rules as the first two.
                            If (m_Jiki_No = 3) Then

                                If (((m_Back_No = 1) Or (m_Back_No = 3) Or (m_Back_No = 5) Or (m_Back_No = 7))) Then

                                    '画像の回転 
                                    Dim MatrixTemp As Matrix = New Matrix()
                                    ' Same rotation rule.
                                    MatrixTemp.RotateAt(CSng(18 * (ch_Jiki1_1_Lock1_1_cn(敵))), New Point(ch_Jiki1_1_Lock1_1_x(敵), ch_Jiki1_1_Lock1_1_y(敵)))
                                    Dim g As Graphics = Graphics.FromImage(CanvasWork)
                                    g.Transform = MatrixTemp
                                    ' Same centred, shrinking geometry.
                                    g.DrawImage(Me.picLockMk1_3.Image, ch_Jiki1_1_Lock1_1_x(敵) - 1 * 2 * (ch_Jiki1_1_Lock1_1_cn(敵)) + 1 * 2 * (ch_Teki1_1_BonBon_Cnt(敵)), ch_Jiki1_1_Lock1_1_y(敵) - 1 * 2 * (ch_Jiki1_1_Lock1_1_cn(敵)) + 1 * 2 * (ch_Teki1_1_BonBon_Cnt(敵)), 4 * (ch_Jiki1_1_Lock1_1_cn(敵)) - 4 * (ch_Teki1_1_BonBon_Cnt(敵)), 4 * (ch_Jiki1_1_Lock1_1_cn(敵)) - 4 * (ch_Teki1_1_BonBon_Cnt(敵)))
                                    g.Dispose()
                                    MatrixTemp.Dispose()

                                Else

                                    ' Unrotated marker for the remaining backgrounds.
                                    Dim g As Graphics = Graphics.FromImage(CanvasWork)
                                    g.DrawImage(Me.picLockMk1_3.Image, ch_Jiki1_1_Lock1_1_x(敵) - 1 * 2 * (ch_Jiki1_1_Lock1_1_cn(敵)) + 1 * 2 * (ch_Teki1_1_BonBon_Cnt(敵)), ch_Jiki1_1_Lock1_1_y(敵) - 1 * 2 * (ch_Jiki1_1_Lock1_1_cn(敵)) + 1 * 2 * (ch_Teki1_1_BonBon_Cnt(敵)), 4 * (ch_Jiki1_1_Lock1_1_cn(敵)) - 4 * (ch_Teki1_1_BonBon_Cnt(敵)), 4 * (ch_Jiki1_1_Lock1_1_cn(敵)) - 4 * (ch_Teki1_1_BonBon_Cnt(敵)))
                                    g.Dispose()

                                End If

                            End If

                        End If
                    End If
                Next



            End If
        End If

        '*********************************************
        'ロックマップ表示
        '*********************************************

        If (m_Lock_On = 1) Then
            ' The lock panel runs as a three-stage timeline by game time. It grows from 321 to
            ' 400, stays as four opened pieces from 401 to 3900, and shrinks from 3901 to 3980.
            If (m_Jiki_No = 1) Then
                ' Growth stage: t = m_GameTime - 321 runs 0..79.
                If (m_GameTime >= 321) And (m_GameTime <= 400) Then
                    Dim g As Graphics = Graphics.FromImage(CanvasWork)
                    ' The whole image is drawn 2t square at (Px + 25 - t, Py - 200 - t), so it
                    ' grows about the fixed centre (Px + 25, Py - 200). At t = 79 it is 158x158.
                    g.DrawImage(Me.picLockPn1_1.Image, ch_Jiki1_1_Px - 55 + 1 * 40 * 2 - (m_GameTime - 321), ch_Jiki1_1_Py - 280 + 1 * 40 * 2 - (m_GameTime - 321), 1 * 2 * (m_GameTime - 321), 1 * 2 * (m_GameTime - 321))
                    g.Dispose()

                End If

                ' Open stage: the source image is cut into four 80x80 quadrants at source offsets
                ' 0 and 80, so the image is expected to be at least 160x160.
                If (m_GameTime >= 401) And (m_GameTime <= 3900) Then
                    Dim g As Graphics = Graphics.FromImage(CanvasWork)
                    ' Top-left quadrant. With Py_St = S, it moves 5S left and 4S up. With S = 0
                    ' the four quadrants tile a 160x160 square at (Px-55, Py-280), which has the
                    ' same centre as the growth stage.
                    g.DrawImage(Me.picLockPn1_1.Image, New Rectangle(New Point(ch_Jiki1_1_Px - 55 - 5 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St), ch_Jiki1_1_Py - 280 - 4 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St)), New Size(40 * 2, 40 * 2)), New Rectangle(New Point(0, 0), New Size(40 * 2, 40 * 2)), GraphicsUnit.Pixel)
                    ' Top-right quadrant: 80 to the right of the top-left one, then 5S further
                    ' right and 4S up.
                    g.DrawImage(Me.picLockPn1_1.Image, New Rectangle(New Point(ch_Jiki1_1_Px - 55 + 1 * 40 * 2 + 5 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St), ch_Jiki1_1_Py - 280 - 4 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St)), New Size(40 * 2, 40 * 2)), New Rectangle(New Point(40 * 2, 0), New Size(40 * 2, 40 * 2)), GraphicsUnit.Pixel)

                    ' Bottom-left quadrant: 5S left and only S down, so the vertical spread is
                    ' uneven (up 4S, down S).
                    g.DrawImage(Me.picLockPn1_1.Image, New Rectangle(New Point(ch_Jiki1_1_Px - 55 - 5 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St), ch_Jiki1_1_Py - 280 + 1 * 40 * 2 + (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St)), New Size(40 * 2, 40 * 2)), New Rectangle(New Point(0, 40 * 2), New Size(40 * 2, 40 * 2)), GraphicsUnit.Pixel)
                    ' Bottom-right quadrant: 5S right and S down from its tiled position.
                    g.DrawImage(Me.picLockPn1_1.Image, New Rectangle(New Point(ch_Jiki1_1_Px - 55 + 1 * 40 * 2 + 5 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St), ch_Jiki1_1_Py - 280 + 1 * 40 * 2 + (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St)), New Size(40 * 2, 40 * 2)), New Rectangle(New Point(40 * 2, 40 * 2), New Size(40 * 2, 40 * 2)), GraphicsUnit.Pixel)
                    g.Dispose()

                End If


                ' Shrink stage: u = m_GameTime - 3901 runs 0..79. Each quadrant keeps its
                ' open-stage position but is drawn (80 - u) square.
                If (m_GameTime >= 3901) And (m_GameTime <= 3980) Then
                    Dim g As Graphics = Graphics.FromImage(CanvasWork)
                    ' Adding u/2 to both coordinates while cutting u from the size shrinks each
                    ' quadrant about its own centre. The term 1 / 2 * u is a Double, and
                    ' converting it to Integer for Point uses round-half-to-even; for example, u =
                    ' 5 gives 2.5, which becomes 2. At u = 79 each piece is 1x1.
                    g.DrawImage(Me.picLockPn1_1.Image, New Rectangle(New Point(ch_Jiki1_1_Px - 55 - 5 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St) + 1 / 2 * (m_GameTime - 3901), ch_Jiki1_1_Py - 280 - 4 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St) + 1 / 2 * (m_GameTime - 3901)), New Size(40 * 2 - (m_GameTime - 3901), 40 * 2 - (m_GameTime - 3901))), New Rectangle(New Point(0, 0), New Size(40 * 2, 40 * 2)), GraphicsUnit.Pixel)
                    ' Top-right quadrant, shrinking with the same u/2 shift.
                    g.DrawImage(Me.picLockPn1_1.Image, New Rectangle(New Point(ch_Jiki1_1_Px - 55 + 1 * 40 * 2 + 5 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St) + 1 / 2 * (m_GameTime - 3901), ch_Jiki1_1_Py - 280 - 4 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St) + 1 / 2 * (m_GameTime - 3901)), New Size(40 * 2 - (m_GameTime - 3901), 40 * 2 - (m_GameTime - 3901))), New Rectangle(New Point(40 * 2, 0), New Size(40 * 2, 40 * 2)), GraphicsUnit.Pixel)
                    ' Bottom-left quadrant, with the same shift and size.
                    g.DrawImage(Me.picLockPn1_1.Image, New Rectangle(New Point(ch_Jiki1_1_Px - 55 - 5 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St) + 1 / 2 * (m_GameTime - 3901), ch_Jiki1_1_Py - 280 + 1 * 40 * 2 + (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St) + 1 / 2 * (m_GameTime - 3901)), New Size(40 * 2 - (m_GameTime - 3901), 40 * 2 - (m_GameTime - 3901))), New Rectangle(New Point(0, 40 * 2), New Size(40 * 2, 40 * 2)), GraphicsUnit.Pixel)
                    ' Bottom-right quadrant, with the same shift and size.
                    g.DrawImage(Me.picLockPn1_1.Image, New Rectangle(New Point(ch_Jiki1_1_Px - 55 + 1 * 40 * 2 + 5 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St) + 1 / 2 * (m_GameTime - 3901), ch_Jiki1_1_Py - 280 + 1 * 40 * 2 + (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St) + 1 / 2 * (m_GameTime - 3901)), New Size(40 * 2 - (m_GameTime - 3901), 40 * 2 - (m_GameTime - 3901))), New Rectangle(New Point(40 * 2, 40 * 2), New Size(40 * 2, 40 * 2)), GraphicsUnit.Pixel)
                    g.Dispose()

                End If


            End If


            ' Second player type: the same three-stage panel timeline using its own panel image.
            If (m_Jiki_No = 2) Then
                ' Growth about (Px + 25, Py - 200), with size 2 * (m_GameTime - 321).
                If (m_GameTime >= 321) And (m_GameTime <= 400) Then
                    Dim g As Graphics = Graphics.FromImage(CanvasWork)
                    g.DrawImage(Me.picLockPn2_1.Image, ch_Jiki1_1_Px - 55 + 1 * 40 * 2 - (m_GameTime - 321), ch_Jiki1_1_Py - 280 + 1 * 40 * 2 - (m_GameTime - 321), 1 * 2 * (m_GameTime - 321), 1 * 2 * (m_GameTime - 321))
                    g.Dispose()


                End If

                ' Open stage with the same four-quadrant split and Py_St spread.
                If (m_GameTime >= 401) And (m_GameTime <= 3900) Then
                    Dim g As Graphics = Graphics.FromImage(CanvasWork)
                    g.DrawImage(Me.picLockPn2_1.Image, New Rectangle(New Point(ch_Jiki1_1_Px - 55 - 5 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St), ch_Jiki1_1_Py - 280 - 4 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St)), New Size(40 * 2, 40 * 2)), New Rectangle(New Point(0, 0), New Size(40 * 2, 40 * 2)), GraphicsUnit.Pixel)
                    g.DrawImage(Me.picLockPn2_1.Image, New Rectangle(New Point(ch_Jiki1_1_Px - 55 + 1 * 40 * 2 + 5 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St), ch_Jiki1_1_Py - 280 - 4 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St)), New Size(40 * 2, 40 * 2)), New Rectangle(New Point(40 * 2, 0), New Size(40 * 2, 40 * 2)), GraphicsUnit.Pixel)

                    g.DrawImage(Me.picLockPn2_1.Image, New Rectangle(New Point(ch_Jiki1_1_Px - 55 - 5 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St), ch_Jiki1_1_Py - 280 + 1 * 40 * 2 + (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St)), New Size(40 * 2, 40 * 2)), New Rectangle(New Point(0, 40 * 2), New Size(40 * 2, 40 * 2)), GraphicsUnit.Pixel)
                    g.DrawImage(Me.picLockPn2_1.Image, New Rectangle(New Point(ch_Jiki1_1_Px - 55 + 1 * 40 * 2 + 5 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St), ch_Jiki1_1_Py - 280 + 1 * 40 * 2 + (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St)), New Size(40 * 2, 40 * 2)), New Rectangle(New Point(40 * 2, 40 * 2), New Size(40 * 2, 40 * 2)), GraphicsUnit.Pixel)
                    g.Dispose()

                End If


                ' Shrink stage with the same per-quadrant centred shrink.
                If (m_GameTime >= 3901) And (m_GameTime <= 3980) Then
                    Dim g As Graphics = Graphics.FromImage(CanvasWork)
                    g.DrawImage(Me.picLockPn2_1.Image, New Rectangle(New Point(ch_Jiki1_1_Px - 55 - 5 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St) + 1 / 2 * (m_GameTime - 3901), ch_Jiki1_1_Py - 280 - 4 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St) + 1 / 2 * (m_GameTime - 3901)), New Size(40 * 2 - (m_GameTime - 3901), 40 * 2 - (m_GameTime - 3901))), New Rectangle(New Point(0, 0), New Size(40 * 2, 40 * 2)), GraphicsUnit.Pixel)
                    g.DrawImage(Me.picLockPn2_1.Image, New Rectangle(New Point(ch_Jiki1_1_Px - 55 + 1 * 40 * 2 + 5 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St) + 1 / 2 * (m_GameTime - 3901), ch_Jiki1_1_Py - 280 - 4 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St) + 1 / 2 * (m_GameTime - 3901)), New Size(40 * 2 - (m_GameTime - 3901), 40 * 2 - (m_GameTime - 3901))), New Rectangle(New Point(40 * 2, 0), New Size(40 * 2, 40 * 2)), GraphicsUnit.Pixel)
                    g.DrawImage(Me.picLockPn2_1.Image, New Rectangle(New Point(ch_Jiki1_1_Px - 55 - 5 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St) + 1 / 2 * (m_GameTime - 3901), ch_Jiki1_1_Py - 280 + 1 * 40 * 2 + (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St) + 1 / 2 * (m_GameTime - 3901)), New Size(40 * 2 - (m_GameTime - 3901), 40 * 2 - (m_GameTime - 3901))), New Rectangle(New Point(0, 40 * 2), New Size(40 * 2, 40 * 2)), GraphicsUnit.Pixel)
                    g.DrawImage(Me.picLockPn2_1.Image, New Rectangle(New Point(ch_Jiki1_1_Px - 55 + 1 * 40 * 2 + 5 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St) + 1 / 2 * (m_GameTime - 3901), ch_Jiki1_1_Py - 280 + 1 * 40 * 2 + (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St) + 1 / 2 * (m_GameTime - 3901)), New Size(40 * 2 - (m_GameTime - 3901), 40 * 2 - (m_GameTime - 3901))), New Rectangle(New Point(40 * 2, 40 * 2), New Size(40 * 2, 40 * 2)), GraphicsUnit.Pixel)
                    g.Dispose()

                End If


            End If


            ' Third player type: the same panel timeline and geometry with its own image.
            If (m_Jiki_No = 3) Then
                ' Growth stage, centred as for the other types.
                If (m_GameTime >= 321) And (m_GameTime <= 400) Then
                    Dim g As Graphics = Graphics.FromImage(CanvasWork)
                    g.DrawImage(Me.picLockPn3_1.Image, ch_Jiki1_1_Px - 55 + 1 * 40 * 2 - (m_GameTime - 321), ch_Jiki1_1_Py - 280 + 1 * 40 * 2 - (m_GameTime - 321), 1 * 2 * (m_GameTime - 321), 1 * 2 * (m_GameTime - 321))
                    g.Dispose()


                End If

                ' Open stage: four 80x80 pieces spread by Py_St.
                If (m_GameTime >= 401) And (m_GameTime <= 3900) Then
                    Dim g As Graphics = Graphics.FromImage(CanvasWork)
                    g.DrawImage(Me.picLockPn3_1.Image, New Rectangle(New Point(ch_Jiki1_1_Px - 55 - 5 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St), ch_Jiki1_1_Py - 280 - 4 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St)), New Size(40 * 2, 40 * 2)), New Rectangle(New Point(0, 0), New Size(40 * 2, 40 * 2)), GraphicsUnit.Pixel)
                    g.DrawImage(Me.picLockPn3_1.Image, New Rectangle(New Point(ch_Jiki1_1_Px - 55 + 1 * 40 * 2 + 5 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St), ch_Jiki1_1_Py - 280 - 4 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St)), New Size(40 * 2, 40 * 2)), New Rectangle(New Point(40 * 2, 0), New Size(40 * 2, 40 * 2)), GraphicsUnit.Pixel)

                    g.DrawImage(Me.picLockPn3_1.Image, New Rectangle(New Point(ch_Jiki1_1_Px - 55 - 5 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St), ch_Jiki1_1_Py - 280 + 1 * 40 * 2 + (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St)), New Size(40 * 2, 40 * 2)), New Rectangle(New Point(0, 40 * 2), New Size(40 * 2, 40 * 2)), GraphicsUnit.Pixel)
                    g.DrawImage(Me.picLockPn3_1.Image, New Rectangle(New Point(ch_Jiki1_1_Px - 55 + 1 * 40 * 2 + 5 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St), ch_Jiki1_1_Py - 280 + 1 * 40 * 2 + (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St)), New Size(40 * 2, 40 * 2)), New Rectangle(New Point(40 * 2, 40 * 2), New Size(40 * 2, 40 * 2)), GraphicsUnit.Pixel)
                    g.Dispose()

                End If


                ' Shrink stage: each piece is 80 - u square, shifted by u/2.
                If (m_GameTime >= 3901) And (m_GameTime <= 3980) Then
                    Dim g As Graphics = Graphics.FromImage(CanvasWork)
                    g.DrawImage(Me.picLockPn3_1.Image, New Rectangle(New Point(ch_Jiki1_1_Px - 55 - 5 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St) + 1 / 2 * (m_GameTime - 3901), ch_Jiki1_1_Py - 280 - 4 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St) + 1 / 2 * (m_GameTime - 3901)), New Size(40 * 2 - (m_GameTime - 3901), 40 * 2 - (m_GameTime - 3901))), New Rectangle(New Point(0, 0), New Size(40 * 2, 40 * 2)), GraphicsUnit.Pixel)
                    g.DrawImage(Me.picLockPn3_1.Image, New Rectangle(New Point(ch_Jiki1_1_Px - 55 + 1 * 40 * 2 + 5 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St) + 1 / 2 * (m_GameTime - 3901), ch_Jiki1_1_Py - 280 - 4 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St) + 1 / 2 * (m_GameTime - 3901)), New Size(40 * 2 - (m_GameTime - 3901), 40 * 2 - (m_GameTime - 3901))), New Rectangle(New Point(40 * 2, 0), New Size(40 * 2, 40 * 2)), GraphicsUnit.Pixel)
                    g.DrawImage(Me.picLockPn3_1.Image, New Rectangle(New Point(ch_Jiki1_1_Px - 55 - 5 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St) + 1 / 2 * (m_GameTime - 3901), ch_Jiki1_1_Py - 280 + 1 * 40 * 2 + (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St) + 1 / 2 * (m_GameTime - 3901)), New Size(40 * 2 - (m_GameTime - 3901), 40 * 2 - (m_GameTime - 3901))), New Rectangle(New Point(0, 40 * 2), New Size(40 * 2, 40 * 2)), GraphicsUnit.Pixel)
                    g.DrawImage(Me.picLockPn3_1.Image, New Rectangle(New Point(ch_Jiki1_1_Px - 55 + 1 * 40 * 2 + 5 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St) + 1 / 2 * (m_GameTime - 3901), ch_Jiki1_1_Py - 280 + 1 * 40 * 2 + (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St) + 1 / 2 * (m_GameTime - 3901)), New Size(40 * 2 - (m_GameTime - 3901), 40 * 2 - (m_GameTime - 3901))), New Rectangle(New Point(40 * 2, 40 * 2), New Size(40 * 2, 40 * 2)), GraphicsUnit.Pixel)
                    g.Dispose()

                End If


            End If


        End If

    End Sub
#End Region

End Class
