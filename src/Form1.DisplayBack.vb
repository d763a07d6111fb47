Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Paints the background layers for the current m_Back_No onto CanvasWork. For Back_No 5 to 7
    ''' it also slides paired side pieces apart and back together as m_GameTime advances. The
    ''' enclosing checks draw nothing unless m_Back_No is at least 1, m_GameTime is at least 201 and
    ''' m_Back_Object_Level is not negative. Layers are painted in source order, so each later
    ''' DrawImage covers earlier ones where they overlap, and moving a block changes which piece
    ''' shows in front. The method only draws: it changes no fields and returns nothing.
    ''' </summary>
    Public Sub DisplayBack(ByVal CanvasWork As Bitmap)

        '8．２．１．地形０の場合（情報空間。Back_No=1～3,7）
        If (m_Back_No >= 1) And (m_GameTime >= 201) Then '応急処置。無重力対策。

        ' A negative m_Back_Object_Level skips every layer below and leaves CanvasWork exactly as
        ' the caller passed it. Zero and above draw the full set of layers for the current
        ' Back_No.
        If m_Back_Object_Level >= 0 Then

            ' Base layer. Each base image is drawn twice, the first copy ending where the second
            ' begins. Both copies are B480 tall and sit at Py - B480 and Py, so together they form
            ' one unbroken column 2 × B480 high, and the view stays covered without a seam as Py
            ' scrolls. Exactly one of the three base branches runs for each Back_No from 1 to 7. A
            ' Back_No above 7 matches none of them.
            If (m_Back_No = 1) Or (m_Back_No = 4) Then '水晶。ループ。

                Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                ' Each draw opens its own Graphics on CanvasWork and disposes it right after, so
                ' no Graphics outlives a single DrawImage call. This five-argument DrawImage
                ' scales the image to exactly B270 by B480, whatever its pixel size.
                g1.DrawImage(picBack0_0_0.Image, ch_Back0_0_0_Px, ch_Back0_0_0_Py - B480, B270, B480)
                g1.Dispose()

                Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                ' Second copy, directly below the first. With Py = 100 and B480 = h, the two
                ' copies cover rows 100 - h to 100 and 100 to 100 + h.
                g2.DrawImage(picBack0_0_0.Image, ch_Back0_0_0_Px, ch_Back0_0_0_Py, B270, B480)
                g2.Dispose()

            End If

            ' Back_No 2 and 5 use picBack1_0_0 as their base, at the same position and size as the
            ' other bases, so only the image differs.
            If (m_Back_No = 2) Or (m_Back_No = 5) Then

                Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                g1.DrawImage(picBack1_0_0.Image, ch_Back0_0_0_Px, ch_Back0_0_0_Py - B480, B270, B480)
                g1.Dispose()

                Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                g2.DrawImage(picBack1_0_0.Image, ch_Back0_0_0_Px, ch_Back0_0_0_Py, B270, B480)
                g2.Dispose()

            End If

            ' Back_No 3, 6 and 7 share picBack2_0_0. Because 7 is listed here, the later Back_No 7
            ' blocks draw on top of this base rather than in place of it.
            If (m_Back_No = 3) Or (m_Back_No = 6) Or (m_Back_No = 7) Then

                Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                g1.DrawImage(picBack2_0_0.Image, ch_Back0_0_0_Px, ch_Back0_0_0_Py - B480, B270, B480)
                g1.Dispose()

                Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                g2.DrawImage(picBack2_0_0.Image, ch_Back0_0_0_Px, ch_Back0_0_0_Py, B270, B480)
                g2.Dispose()

            End If

            ' Wide overlay for Back_No 1 only. It is placed from its own ch_Back0_0_00
            ' coordinates, not the base's. It is stretched to 800 wide and starts 135 px left of
            ' ch_Back0_0_00_Px: with Px = 0 it spans x = -135 to 665, reaching past the left edge
            ' of a layer that starts at 0. Like the base, it is drawn at Py - B480 and at Py.
            If (m_Back_No = 1) Then

                Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                g1.DrawImage(picBack0_0_00.Image, ch_Back0_0_00_Px - 135, ch_Back0_0_00_Py - B480, 800, B480)
                g1.Dispose()

                Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                g2.DrawImage(picBack0_0_00.Image, ch_Back0_0_00_Px - 135, ch_Back0_0_00_Py, 800, B480)
                g2.Dispose()

            End If
            ' Back_No 2 gets the same 800-wide overlay at the same spot, taken from picBack0_0_01.
            ' Back_No 4 to 7 get no overlay at all.
            If (m_Back_No = 2) Then

                Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                g1.DrawImage(picBack0_0_01.Image, ch_Back0_0_00_Px - 135, ch_Back0_0_00_Py - B480, 800, B480)
                g1.Dispose()

                Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                g2.DrawImage(picBack0_0_01.Image, ch_Back0_0_00_Px - 135, ch_Back0_0_00_Py, 800, B480)
                g2.Dispose()

            End If
            ' Back_No 3 uses picBack0_0_02 for the overlay, so exactly one of the three overlay
            ' branches runs for Back_No 1 to 3.
            If (m_Back_No = 3) Then

                Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                g1.DrawImage(picBack0_0_02.Image, ch_Back0_0_00_Px - 135, ch_Back0_0_00_Py - B480, 800, B480)
                g1.Dispose()

                Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                g2.DrawImage(picBack0_0_02.Image, ch_Back0_0_00_Px - 135, ch_Back0_0_00_Py, 800, B480)
                g2.Dispose()

            End If

            ' Right-hand strip, 170 wide. The test m_Back_No >= 3 also admits 4, 5, 6, 7 and any
            ' higher number, so every Back_No except 2 gets this strip. A Back_No of 8 or more
            ' gets this strip while matching no base above. It is drawn after the overlay, so it
            ' covers the overlay where the two meet.
            If (m_Back_No = 1) Or (m_Back_No >= 3) Then

                Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                ' Right-edge alignment: x = Px + B270 - 170 with width 170, so the strip ends at
                ' Px + B270. That is the right edge of a B270-wide base drawn at the same Px. With
                ' Px = 0 and B270 = w, the strip covers w - 170 to w.
                g1.DrawImage(picBack0_0_1.Image, ch_Back0_0_1_Px + B270 - 170, ch_Back0_0_1_Py - B480, 170, B480)
                g1.Dispose()

                Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                g2.DrawImage(picBack0_0_1.Image, ch_Back0_0_1_Px + B270 - 170, ch_Back0_0_1_Py, 170, B480)
                g2.Dispose()

            End If
            ' Back_No 2 replaces that strip with picBack0_0_1_0 placed at ch_Back0_0_1_Px itself,
            ' so it hugs the left edge of the B270 span instead of the right.
            If (m_Back_No = 2) Then

                Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                g1.DrawImage(picBack0_0_1_0.Image, ch_Back0_0_1_Px, ch_Back0_0_1_Py - B480, 170, B480)
                g1.Dispose()

                Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                g2.DrawImage(picBack0_0_1_0.Image, ch_Back0_0_1_Px, ch_Back0_0_1_Py, 170, B480)
                g2.Dispose()

            End If


            ' Back_No 4 draws a 224-wide picBack0_0_4 piece and a 72-wide picBack0_0_2 strip. Both
            ' share one centre line, since 163 + 224 / 2 = 275 and 239 + 72 / 2 = 275. Both are
            ' then shifted by the same 125 - ch_Jiki1_1_Px / 2, so they stay centred on each other
            ' and move against ch_Jiki1_1_Px at half its rate.
            If m_Back_No = 4 Then

                Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                ' The / operator yields a Double, hence the CInt, which rounds halves to even.
                ' With ch_Back0_0_2_Px = 0: ch_Jiki1_1_Px = 100 gives 163 - 50 + 125 = 238; 101
                ' gives 237.5, rounded to 238; 103 gives 236.5, rounded to 236. So about every 2
                ' px of ch_Jiki1_1_Px moves the piece 1 px left.
                g1.DrawImage(picBack0_0_4.Image, CInt(ch_Back0_0_2_Px + 163 - ch_Jiki1_1_Px / 2 + 125), ch_Back0_0_2_Py + ch_Jiki1_1_Shot1_1_3Wt1_1_MAX - 36 - B480, 224, 626)
                g1.Dispose()

                Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                ' The vertical position adds ch_Jiki1_1_Shot1_1_3Wt1_1_MAX - 36 to Py. The piece
                ' is 626 tall, yet the copies are still spaced B480 apart, so they abut exactly
                ' only when 626 equals B480 and otherwise overlap or leave a gap.
                g2.DrawImage(picBack0_0_4.Image, CInt(ch_Back0_0_2_Px + 163 - ch_Jiki1_1_Px / 2 + 125), ch_Back0_0_2_Py + ch_Jiki1_1_Shot1_1_3Wt1_1_MAX - 36, 224, 626)
                g2.Dispose()

                Dim g11 As Graphics = Graphics.FromImage(CanvasWork)
                ' The 72-wide strip is drawn after picBack0_0_4, so it lies on top of it along
                ' their shared centre line. Unlike picBack0_0_4, it uses plain Py and the usual
                ' B480 height.
                g11.DrawImage(picBack0_0_2.Image, CInt(ch_Back0_0_2_Px + 239 - ch_Jiki1_1_Px / 2 + 125), ch_Back0_0_2_Py - B480, 72, B480)
                g11.Dispose()

                Dim g12 As Graphics = Graphics.FromImage(CanvasWork)
                g12.DrawImage(picBack0_0_2.Image, CInt(ch_Back0_0_2_Px + 239 - ch_Jiki1_1_Px / 2 + 125), ch_Back0_0_2_Py, 72, B480)
                g12.Dispose()

            End If

            '5号。
            If (m_Back_No = 5) Then

                ' Back_No 5 animates two 144-wide pieces, picBack0_0_6 and picBack0_0_7, across
                ' five adjoining m_GameTime ranges: together at 201-400, sliding apart at 401-530,
                ' apart at 531-2800, sliding back at 2801-2930, and together again at 2931-5400.
                ' The ranges never overlap, so at most one branch draws per call. Past 5400
                ' neither piece is drawn.
                If (m_GameTime >= 201) And (m_GameTime <= 400) Then

                    Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                    ' Together position: picBack0_0_6 spans Px + 131 to 275 and picBack0_0_7
                    ' starts at Px + 275, so the two meet edge to edge at 275.
                    g1.DrawImage(picBack0_0_6.Image, ch_Back0_0_2_Px + 131, ch_Back0_0_2_Py - B480, 144, B480)
                    g1.Dispose()

                    Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                    g2.DrawImage(picBack0_0_6.Image, ch_Back0_0_2_Px + 131, ch_Back0_0_2_Py, 144, B480)
                    g2.Dispose()

                    Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                    g3.DrawImage(picBack0_0_7.Image, ch_Back0_0_2_Px + 275, ch_Back0_0_2_Py - B480, 144, B480)
                    g3.Dispose()

                    Dim g4 As Graphics = Graphics.FromImage(CanvasWork)
                    g4.DrawImage(picBack0_0_7.Image, ch_Back0_0_2_Px + 275, ch_Back0_0_2_Py, 144, B480)
                    g4.Dispose()

                End If

                ' Opening: each step of m_GameTime moves the pieces 1 px further apart,
                ' picBack0_0_6 to the left and picBack0_0_7 to the right.
                If (m_GameTime >= 401) And (m_GameTime <= 530) Then

                    Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                    ' At m_GameTime = 530 the offset is 129, putting picBack0_0_6 at Px + 2 and
                    ' picBack0_0_7 at Px + 404. The next range then places picBack0_0_6 at Px, a
                    ' final 2 px step.
                    g1.DrawImage(picBack0_0_6.Image, ch_Back0_0_2_Px + 131 - (m_GameTime - 401), ch_Back0_0_2_Py - B480, 144, B480)
                    g1.Dispose()

                    Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                    g2.DrawImage(picBack0_0_6.Image, ch_Back0_0_2_Px + 131 - (m_GameTime - 401), ch_Back0_0_2_Py, 144, B480)
                    g2.Dispose()

                    Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                    g3.DrawImage(picBack0_0_7.Image, ch_Back0_0_2_Px + 275 + (m_GameTime - 401), ch_Back0_0_2_Py - B480, 144, B480)
                    g3.Dispose()

                    Dim g4 As Graphics = Graphics.FromImage(CanvasWork)
                    g4.DrawImage(picBack0_0_7.Image, ch_Back0_0_2_Px + 275 + (m_GameTime - 401), ch_Back0_0_2_Py, 144, B480)
                    g4.Dispose()

                End If

                ' Apart position: picBack0_0_6 sits flush with ch_Back0_0_2_Px, and picBack0_0_7
                ' has its right edge at Px + B270, so the pieces sit at the two ends of the B270
                ' span.
                If (m_GameTime >= 531) And (m_GameTime <= 2800) Then

                    Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                    g1.DrawImage(picBack0_0_6.Image, ch_Back0_0_2_Px, ch_Back0_0_2_Py - B480, 144, B480)
                    g1.Dispose()

                    Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                    g2.DrawImage(picBack0_0_6.Image, ch_Back0_0_2_Px, ch_Back0_0_2_Py, 144, B480)
                    g2.Dispose()

                    Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                    ' B270 - 144 puts this 144-wide piece's right edge exactly at Px + B270.
                    g3.DrawImage(picBack0_0_7.Image, ch_Back0_0_2_Px + B270 - 144, ch_Back0_0_2_Py - B480, 144, B480)
                    g3.Dispose()

                    Dim g4 As Graphics = Graphics.FromImage(CanvasWork)
                    g4.DrawImage(picBack0_0_7.Image, ch_Back0_0_2_Px + B270 - 144, ch_Back0_0_2_Py, 144, B480)
                    g4.Dispose()

                End If

                ' Closing: the offset m_GameTime - 2801 now moves picBack0_0_6 right from Px and
                ' picBack0_0_7 left from Px + B270 - 144.
                If (m_GameTime >= 2801) And (m_GameTime <= 2930) Then

                    Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                    ' At m_GameTime = 2930 picBack0_0_6 reaches Px + 129, and one step later the
                    ' final range snaps it to Px + 131.
                    g1.DrawImage(picBack0_0_6.Image, ch_Back0_0_2_Px + (m_GameTime - 2801), ch_Back0_0_2_Py - B480, 144, B480)
                    g1.Dispose()

                    Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                    g2.DrawImage(picBack0_0_6.Image, ch_Back0_0_2_Px + (m_GameTime - 2801), ch_Back0_0_2_Py, 144, B480)
                    g2.Dispose()

                    Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                    ' Moves left by the same offset, so its right edge mirrors picBack0_0_6's left
                    ' edge about the centre of the B270 span.
                    g3.DrawImage(picBack0_0_7.Image, ch_Back0_0_2_Px + B270 - 144 - (m_GameTime - 2801), ch_Back0_0_2_Py - B480, 144, B480)
                    g3.Dispose()

                    Dim g4 As Graphics = Graphics.FromImage(CanvasWork)
                    g4.DrawImage(picBack0_0_7.Image, ch_Back0_0_2_Px + B270 - 144 - (m_GameTime - 2801), ch_Back0_0_2_Py, 144, B480)
                    g4.Dispose()

                End If

                ' Together again, at the same positions as 201-400, and held until m_GameTime
                ' 5400.
                If (m_GameTime >= 2931) And (m_GameTime <= 5400) Then

                    Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                    g1.DrawImage(picBack0_0_6.Image, ch_Back0_0_2_Px + 131, ch_Back0_0_2_Py - B480, 144, B480)
                    g1.Dispose()

                    Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                    g2.DrawImage(picBack0_0_6.Image, ch_Back0_0_2_Px + 131, ch_Back0_0_2_Py, 144, B480)
                    g2.Dispose()

                    Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                    g3.DrawImage(picBack0_0_7.Image, ch_Back0_0_2_Px + 275, ch_Back0_0_2_Py - B480, 144, B480)
                    g3.Dispose()

                    Dim g4 As Graphics = Graphics.FromImage(CanvasWork)
                    g4.DrawImage(picBack0_0_7.Image, ch_Back0_0_2_Px + 275, ch_Back0_0_2_Py, 144, B480)
                    g4.Dispose()

                End If

            End If

            '6号。
            If (m_Back_No = 6) Then

                ' Back_No 6 animates two 72-wide picBack0_0_2 strips and two 80-wide slices of
                ' picBack0_0_5 in the same together, apart, together pattern as Back_No 5. Here
                ' the moves take 152 steps: 201-400 together, 401-552 opening, 553-2800 apart,
                ' 2801-2952 closing, 2953-5400 together. Beyond 5400 none of these pieces are
                ' drawn.
                If (m_GameTime >= 201) And (m_GameTime <= 400) Then
                    Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                    ' Together position of the left strip: -19 + 152 = 133, so it spans Px + 133
                    ' to 205. The open position is Px - 19 and the travel is 152; the opening
                    ' range subtracts up to 151 from this sum.
                    g1.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px - 19 + 152, ch_Back0_0_2_Py - B480, 72, B480)
                    g1.Dispose()

                    Dim g4 As Graphics = Graphics.FromImage(CanvasWork)
                    g4.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px - 19 + 152, ch_Back0_0_2_Py, 72, B480)
                    g4.Dispose()

                    Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                    ' Mirror of the left strip: x = B270 - 72 + 19 - 152 = B270 - 205. Its right
                    ' edge is therefore at Px + B270 - 133, the same 133 px in from the right end
                    ' as the left strip is from the left.
                    g3.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px + B270 - 72 + 19 - 152, ch_Back0_0_2_Py - B480, 72, B480)
                    g3.Dispose()

                    Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                    g2.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px + B270 - 72 + 19 - 152, ch_Back0_0_2_Py, 72, B480)
                    g2.Dispose()

                    Dim g11 As Graphics = Graphics.FromImage(CanvasWork)
                    ' This overload copies the source rectangle at (0, 0), 80 by 698 pixels, into
                    ' a destination of the same size. The slice is therefore drawn unscaled, and
                    ' only the leftmost 80 columns of picBack0_0_5 appear. It sits 11 px below Py
                    ' and, in the together position, at Px + 53 + 152 = Px + 205, exactly where
                    ' the left picBack0_0_2 strip ends.
                    g11.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + 152, ch_Back0_0_2_Py + 11 - B480), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g11.Dispose()

                    Dim g12 As Graphics = Graphics.FromImage(CanvasWork)
                    g12.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + 152, ch_Back0_0_2_Py + 11), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g12.Dispose()

                    Dim g13 As Graphics = Graphics.FromImage(CanvasWork)
                    ' Second slice, taken from source column 364. Its destination is Px + 53 + 364
                    ' - 152 = Px + 265, so in the together position the slices span 205-285 and
                    ' 265-345. They overlap by 20 px, with this one drawn on top.
                    g13.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + 364 - 152, ch_Back0_0_2_Py + 11 - B480), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(364, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g13.Dispose()

                    Dim g14 As Graphics = Graphics.FromImage(CanvasWork)
                    g14.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + 364 - 152, ch_Back0_0_2_Py + 11), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(364, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g14.Dispose()

                End If

                ' Opening over 152 steps: the offset m_GameTime - 401 runs from 0 to 151, pulling
                ' the left strip and left slice left and the right ones right by the same amount
                ' each step.
                If (m_GameTime >= 401) And (m_GameTime <= 552) Then

                    Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                    ' At 552 the left strip is at Px + 133 - 151 = Px - 18, and at 553 the apart
                    ' range puts it at Px - 19, so the motion ends with a 1 px step.
                    g1.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px - 19 + 152 - (m_GameTime - 401), ch_Back0_0_2_Py - B480, 72, B480)
                    g1.Dispose()

                    Dim g4 As Graphics = Graphics.FromImage(CanvasWork)
                    g4.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px - 19 + 152 - (m_GameTime - 401), ch_Back0_0_2_Py, 72, B480)
                    g4.Dispose()

                    Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                    g3.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px + B270 - 72 + 19 - 152 + (m_GameTime - 401), ch_Back0_0_2_Py - B480, 72, B480)
                    g3.Dispose()

                    Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                    g2.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px + B270 - 72 + 19 - 152 + (m_GameTime - 401), ch_Back0_0_2_Py, 72, B480)
                    g2.Dispose()

                    Dim g11 As Graphics = Graphics.FromImage(CanvasWork)
                    ' Slice example: at 552 it is at Px + 205 - 151 = Px + 54, one pixel short of
                    ' the apart position Px + 53.
                    g11.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + 152 - (m_GameTime - 401), ch_Back0_0_2_Py + 11 - B480), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g11.Dispose()

                    Dim g12 As Graphics = Graphics.FromImage(CanvasWork)
                    g12.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + 152 - (m_GameTime - 401), ch_Back0_0_2_Py + 11), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g12.Dispose()

                    Dim g13 As Graphics = Graphics.FromImage(CanvasWork)
                    g13.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + 364 - 152 + (m_GameTime - 401), ch_Back0_0_2_Py + 11 - B480), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(364, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g13.Dispose()

                    Dim g14 As Graphics = Graphics.FromImage(CanvasWork)
                    g14.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + 364 - 152 + (m_GameTime - 401), ch_Back0_0_2_Py + 11), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(364, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g14.Dispose()

                End If

                ' Apart position. The slices land at Px + 53 and Px + 417, each at its source
                ' column plus 53, so they appear exactly where they would if the whole
                ' picBack0_0_5 were drawn at Px + 53. The left strip starts 19 px left of Px, and
                ' the right strip ends 19 px past Px + B270.
                If (m_GameTime >= 553) And (m_GameTime <= 2800) Then

                    Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                    g1.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px - 19, ch_Back0_0_2_Py - B480, 72, B480)
                    g1.Dispose()

                    Dim g4 As Graphics = Graphics.FromImage(CanvasWork)
                    g4.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px - 19, ch_Back0_0_2_Py, 72, B480)
                    g4.Dispose()

                    Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                    g3.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px + B270 - 72 + 19, ch_Back0_0_2_Py - B480, 72, B480)
                    g3.Dispose()

                    Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                    g2.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px + B270 - 72 + 19, ch_Back0_0_2_Py, 72, B480)
                    g2.Dispose()

                    Dim g11 As Graphics = Graphics.FromImage(CanvasWork)
                    g11.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53, ch_Back0_0_2_Py + 11 - B480), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g11.Dispose()

                    Dim g12 As Graphics = Graphics.FromImage(CanvasWork)
                    g12.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53, ch_Back0_0_2_Py + 11), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g12.Dispose()

                    Dim g13 As Graphics = Graphics.FromImage(CanvasWork)
                    g13.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + 364, ch_Back0_0_2_Py + 11 - B480), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(364, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g13.Dispose()

                    Dim g14 As Graphics = Graphics.FromImage(CanvasWork)
                    g14.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + 364, ch_Back0_0_2_Py + 11), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(364, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g14.Dispose()

                End If

                ' Closing, the reverse of the opening: the offset m_GameTime - 2801 runs from 0 to
                ' 151 and moves every piece back toward the centre.
                If (m_GameTime >= 2801) And (m_GameTime <= 2952) Then

                    Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                    ' At 2952 the left strip is at Px - 19 + 151 = Px + 132, and at 2953 the final
                    ' range sets it to Px + 133.
                    g1.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px - 19 + (m_GameTime - 2801), ch_Back0_0_2_Py - B480, 72, B480)
                    g1.Dispose()

                    Dim g4 As Graphics = Graphics.FromImage(CanvasWork)
                    g4.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px - 19 + (m_GameTime - 2801), ch_Back0_0_2_Py, 72, B480)
                    g4.Dispose()

                    Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                    g3.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px + B270 - 72 + 19 - (m_GameTime - 2801), ch_Back0_0_2_Py - B480, 72, B480)
                    g3.Dispose()

                    Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                    g2.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px + B270 - 72 + 19 - (m_GameTime - 2801), ch_Back0_0_2_Py, 72, B480)
                    g2.Dispose()

                    Dim g11 As Graphics = Graphics.FromImage(CanvasWork)
                    g11.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + (m_GameTime - 2801), ch_Back0_0_2_Py + 11 - B480), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g11.Dispose()

                    Dim g12 As Graphics = Graphics.FromImage(CanvasWork)
                    g12.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + (m_GameTime - 2801), ch_Back0_0_2_Py + 11), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g12.Dispose()

                    Dim g13 As Graphics = Graphics.FromImage(CanvasWork)
                    g13.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + 364 - (m_GameTime - 2801), ch_Back0_0_2_Py + 11 - B480), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(364, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g13.Dispose()

                    Dim g14 As Graphics = Graphics.FromImage(CanvasWork)
                    g14.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + 364 - (m_GameTime - 2801), ch_Back0_0_2_Py + 11), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(364, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g14.Dispose()

                End If

                ' Together again until m_GameTime 5400, at the same positions as 201-400.
                If (m_GameTime >= 2953) And (m_GameTime <= 5400) Then

                    Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                    g1.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px - 19 + 152, ch_Back0_0_2_Py - B480, 72, B480)
                    g1.Dispose()

                    Dim g4 As Graphics = Graphics.FromImage(CanvasWork)
                    g4.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px - 19 + 152, ch_Back0_0_2_Py, 72, B480)
                    g4.Dispose()

                    Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                    g3.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px + B270 - 72 + 19 - 152, ch_Back0_0_2_Py - B480, 72, B480)
                    g3.Dispose()

                    Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                    g2.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px + B270 - 72 + 19 - 152, ch_Back0_0_2_Py, 72, B480)
                    g2.Dispose()

                    Dim g11 As Graphics = Graphics.FromImage(CanvasWork)
                    g11.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + 152, ch_Back0_0_2_Py + 11 - B480), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g11.Dispose()

                    Dim g12 As Graphics = Graphics.FromImage(CanvasWork)
                    g12.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + 152, ch_Back0_0_2_Py + 11), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g12.Dispose()

                    Dim g13 As Graphics = Graphics.FromImage(CanvasWork)
                    g13.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + 364 - 152, ch_Back0_0_2_Py + 11 - B480), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(364, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g13.Dispose()

                    Dim g14 As Graphics = Graphics.FromImage(CanvasWork)
                    g14.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + 364 - 152, ch_Back0_0_2_Py + 11), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(364, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g14.Dispose()

                End If

            End If

            '7号。
            If (m_Back_No = 7) Then

                ' Back_No 7, first part: the same picBack0_0_4 piece and picBack0_0_2 strip as
                ' Back_No 4, centred on Px + 275. There is no 125 offset and no ch_Jiki1_1_Px
                ' term, so neither piece moves sideways. Both end up under whatever the next block
                ' draws.
                Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                ' The vertical offset ch_Jiki1_1_Shot1_1_3Wt1_1_MAX - 36 and the 626 height match
                ' Back_No 4, so this piece still shifts vertically with that value.
                g1.DrawImage(picBack0_0_4.Image, ch_Back0_0_2_Px + 163, ch_Back0_0_2_Py + ch_Jiki1_1_Shot1_1_3Wt1_1_MAX - 36 - B480, 224, 626)
                g1.Dispose()

                Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                g2.DrawImage(picBack0_0_4.Image, ch_Back0_0_2_Px + 163, ch_Back0_0_2_Py + ch_Jiki1_1_Shot1_1_3Wt1_1_MAX - 36, 224, 626)
                g2.Dispose()

                Dim g11 As Graphics = Graphics.FromImage(CanvasWork)
                ' The strip spans Px + 239 to 311, centred on 275 like the 224-wide piece beneath
                ' it.
                g11.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px + 239, ch_Back0_0_2_Py - B480, 72, B480)
                g11.Dispose()

                Dim g12 As Graphics = Graphics.FromImage(CanvasWork)
                g12.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px + 239, ch_Back0_0_2_Py, 72, B480)
                g12.Dispose()

            End If

            '8号。
            If (m_Back_No = 7) Then

                ' The block labelled 8号 also tests m_Back_No = 7, so Back_No 7 draws both blocks,
                ' with this one last and on top; no other value of m_Back_No reaches it. Its
                ' pieces, ranges and positions match Back_No 6, except that the last together
                ' range runs to m_GameTime 8500 instead of 5400. This first branch is the together
                ' range, 201-400.
                If (m_GameTime >= 201) And (m_GameTime <= 400) Then
                    Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                    g1.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px - 19 + 152, ch_Back0_0_2_Py - B480, 72, B480)
                    g1.Dispose()

                    Dim g4 As Graphics = Graphics.FromImage(CanvasWork)
                    g4.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px - 19 + 152, ch_Back0_0_2_Py, 72, B480)
                    g4.Dispose()

                    Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                    g3.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px + B270 - 72 + 19 - 152, ch_Back0_0_2_Py - B480, 72, B480)
                    g3.Dispose()

                    Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                    g2.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px + B270 - 72 + 19 - 152, ch_Back0_0_2_Py, 72, B480)
                    g2.Dispose()

                    Dim g11 As Graphics = Graphics.FromImage(CanvasWork)
                    g11.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + 152, ch_Back0_0_2_Py + 11 - B480), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g11.Dispose()

                    Dim g12 As Graphics = Graphics.FromImage(CanvasWork)
                    g12.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + 152, ch_Back0_0_2_Py + 11), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g12.Dispose()

                    Dim g13 As Graphics = Graphics.FromImage(CanvasWork)
                    g13.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + 364 - 152, ch_Back0_0_2_Py + 11 - B480), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(364, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g13.Dispose()

                    Dim g14 As Graphics = Graphics.FromImage(CanvasWork)
                    g14.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + 364 - 152, ch_Back0_0_2_Py + 11), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(364, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g14.Dispose()

                End If

                ' Opening over 152 steps, with the offset running from 0 to 151, exactly as in
                ' Back_No 6.
                If (m_GameTime >= 401) And (m_GameTime <= 552) Then

                    Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                    g1.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px - 19 + 152 - (m_GameTime - 401), ch_Back0_0_2_Py - B480, 72, B480)
                    g1.Dispose()

                    Dim g4 As Graphics = Graphics.FromImage(CanvasWork)
                    g4.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px - 19 + 152 - (m_GameTime - 401), ch_Back0_0_2_Py, 72, B480)
                    g4.Dispose()

                    Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                    g3.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px + B270 - 72 + 19 - 152 + (m_GameTime - 401), ch_Back0_0_2_Py - B480, 72, B480)
                    g3.Dispose()

                    Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                    g2.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px + B270 - 72 + 19 - 152 + (m_GameTime - 401), ch_Back0_0_2_Py, 72, B480)
                    g2.Dispose()

                    Dim g11 As Graphics = Graphics.FromImage(CanvasWork)
                    g11.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + 152 - (m_GameTime - 401), ch_Back0_0_2_Py + 11 - B480), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g11.Dispose()

                    Dim g12 As Graphics = Graphics.FromImage(CanvasWork)
                    g12.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + 152 - (m_GameTime - 401), ch_Back0_0_2_Py + 11), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g12.Dispose()

                    Dim g13 As Graphics = Graphics.FromImage(CanvasWork)
                    g13.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + 364 - 152 + (m_GameTime - 401), ch_Back0_0_2_Py + 11 - B480), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(364, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g13.Dispose()

                    Dim g14 As Graphics = Graphics.FromImage(CanvasWork)
                    g14.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + 364 - 152 + (m_GameTime - 401), ch_Back0_0_2_Py + 11), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(364, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g14.Dispose()

                End If

                ' Apart from 553 to 2800: slices at Px + 53 and Px + 417, the left strip starting
                ' at Px - 19 and the right strip ending at Px + B270 + 19.
                If (m_GameTime >= 553) And (m_GameTime <= 2800) Then

                    Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                    g1.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px - 19, ch_Back0_0_2_Py - B480, 72, B480)
                    g1.Dispose()

                    Dim g4 As Graphics = Graphics.FromImage(CanvasWork)
                    g4.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px - 19, ch_Back0_0_2_Py, 72, B480)
                    g4.Dispose()

                    Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                    g3.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px + B270 - 72 + 19, ch_Back0_0_2_Py - B480, 72, B480)
                    g3.Dispose()

                    Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                    g2.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px + B270 - 72 + 19, ch_Back0_0_2_Py, 72, B480)
                    g2.Dispose()

                    Dim g11 As Graphics = Graphics.FromImage(CanvasWork)
                    g11.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53, ch_Back0_0_2_Py + 11 - B480), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g11.Dispose()

                    Dim g12 As Graphics = Graphics.FromImage(CanvasWork)
                    g12.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53, ch_Back0_0_2_Py + 11), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g12.Dispose()

                    Dim g13 As Graphics = Graphics.FromImage(CanvasWork)
                    g13.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + 364, ch_Back0_0_2_Py + 11 - B480), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(364, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g13.Dispose()

                    Dim g14 As Graphics = Graphics.FromImage(CanvasWork)
                    g14.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + 364, ch_Back0_0_2_Py + 11), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(364, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g14.Dispose()

                End If

                ' Closing from 2801 to 2952. The left strip reaches Px + 132 before the next range
                ' sets it to Px + 133.
                If (m_GameTime >= 2801) And (m_GameTime <= 2952) Then

                    Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                    g1.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px - 19 + (m_GameTime - 2801), ch_Back0_0_2_Py - B480, 72, B480)
                    g1.Dispose()

                    Dim g4 As Graphics = Graphics.FromImage(CanvasWork)
                    g4.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px - 19 + (m_GameTime - 2801), ch_Back0_0_2_Py, 72, B480)
                    g4.Dispose()

                    Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                    g3.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px + B270 - 72 + 19 - (m_GameTime - 2801), ch_Back0_0_2_Py - B480, 72, B480)
                    g3.Dispose()

                    Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                    g2.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px + B270 - 72 + 19 - (m_GameTime - 2801), ch_Back0_0_2_Py, 72, B480)
                    g2.Dispose()

                    Dim g11 As Graphics = Graphics.FromImage(CanvasWork)
                    g11.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + (m_GameTime - 2801), ch_Back0_0_2_Py + 11 - B480), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g11.Dispose()

                    Dim g12 As Graphics = Graphics.FromImage(CanvasWork)
                    g12.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + (m_GameTime - 2801), ch_Back0_0_2_Py + 11), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g12.Dispose()

                    Dim g13 As Graphics = Graphics.FromImage(CanvasWork)
                    g13.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + 364 - (m_GameTime - 2801), ch_Back0_0_2_Py + 11 - B480), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(364, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g13.Dispose()

                    Dim g14 As Graphics = Graphics.FromImage(CanvasWork)
                    g14.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + 364 - (m_GameTime - 2801), ch_Back0_0_2_Py + 11), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(364, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g14.Dispose()

                End If

                ' Together until m_GameTime 8500. After that this block draws nothing, leaving
                ' only the first Back_No 7 part and the layers below it.
                If (m_GameTime >= 2953) And (m_GameTime <= 8500) Then

                    Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                    g1.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px - 19 + 152, ch_Back0_0_2_Py - B480, 72, B480)
                    g1.Dispose()

                    Dim g4 As Graphics = Graphics.FromImage(CanvasWork)
                    g4.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px - 19 + 152, ch_Back0_0_2_Py, 72, B480)
                    g4.Dispose()

                    Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                    g3.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px + B270 - 72 + 19 - 152, ch_Back0_0_2_Py - B480, 72, B480)
                    g3.Dispose()

                    Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                    g2.DrawImage(picBack0_0_2.Image, ch_Back0_0_2_Px + B270 - 72 + 19 - 152, ch_Back0_0_2_Py, 72, B480)
                    g2.Dispose()

                    Dim g11 As Graphics = Graphics.FromImage(CanvasWork)
                    g11.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + 152, ch_Back0_0_2_Py + 11 - B480), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g11.Dispose()

                    Dim g12 As Graphics = Graphics.FromImage(CanvasWork)
                    g12.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + 152, ch_Back0_0_2_Py + 11), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g12.Dispose()

                    Dim g13 As Graphics = Graphics.FromImage(CanvasWork)
                    g13.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + 364 - 152, ch_Back0_0_2_Py + 11 - B480), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(364, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g13.Dispose()

                    Dim g14 As Graphics = Graphics.FromImage(CanvasWork)
                    g14.DrawImage(picBack0_0_5.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Back0_0_2_Px + 53 + 364 - 152, ch_Back0_0_2_Py + 11), New System.Drawing.Size(80, 698)), New System.Drawing.Rectangle(New System.Drawing.Point(364, 0), New System.Drawing.Size(80, 698)), GraphicsUnit.Pixel)
                    g14.Dispose()

                End If

            End If

        End If

        End If

    End Sub
End Class
