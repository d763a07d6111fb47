' Draws a blade image rotated about a fixed offset from (ch_Jiki1_1_Px, ch_Jiki1_1_Py) onto a
' bitmap the caller supplies, one animation step per call. The field ch_Jiki1_1_BonBon_Cnt picks
' the step and so the angle. The parity of m_Back_No picks the pattern: odd values draw one image
' turning clockwise, even values draw two copies turning in opposite directions. m_Jiki_No picks
' which of three images is drawn.
Imports System.Drawing
Imports System.Media.SoundPlayer 'FileExtension.WAV is OK
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Button
Imports Microsoft.Win32
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ProgressBar
Imports ShooterVBMt004.Form1

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws straight into CanvasWork and returns nothing. It draws nothing unless the flag, the
    ''' m_Back_No value, the counter range and m_Jiki_No all match one of the cases below.
    ''' </summary>
    Public Sub DisplayJikiBladeCirecle(CanvasWork As Bitmap)

        ' Any value other than 1 skips all drawing.
        If m_Jiki_BladeCircle = 1 Then

            '----------
            ' BladeCircle-1
            '-------------
            If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then

                ' Counter values outside 1 to 9 draw nothing. Over steps 1 to 9 the angle runs
                ' from 0 to 360 degrees in 45-degree steps.
                If ch_Jiki1_1_BonBon_Cnt >= 1 And ch_Jiki1_1_BonBon_Cnt <= 9 Then

                    ' Only m_Jiki_No values 1, 2 and 3 have an image, so any other value draws
                    ' nothing in this pattern.
                    If m_Jiki_No = 1 Then
                        Dim g As Graphics
                        Dim mtx As New System.Drawing.Drawing2D.Matrix
                        ' The pivot is the centre of the 300x300 rectangle drawn below, at
                        ' (Px-125+150, Py-135+150) = (Px+25, Py+15). The image therefore spins in
                        ' place instead of swinging around the canvas origin. For example, step 3
                        ' gives a 90-degree turn.
                        mtx.RotateAt(45 * (ch_Jiki1_1_BonBon_Cnt - 1), New Point(ch_Jiki1_1_Px - 25 - 100 + 150, ch_Jiki1_1_Py - 25 - 110 + 150))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mtx
                        ' The top-left corner and the 300x300 size must stay in step with the
                        ' pivot above, or the rotation centre drifts off the image.
                        g.DrawImage(picJiki1_1_Kou1_1_1.Image, ch_Jiki1_1_Px - 25 - 100, ch_Jiki1_1_Py - 25 - 110, 300, 300)
                        ' A new Graphics and Matrix are made on every call, so each is disposed
                        ' straight after drawing to free its resources.
                        g.Dispose()
                        mtx.Dispose()
                    End If

                    If m_Jiki_No = 2 Then
                        Dim g As Graphics
                        Dim mtx As New System.Drawing.Drawing2D.Matrix
                        mtx.RotateAt(45 * (ch_Jiki1_1_BonBon_Cnt - 1), New Point(ch_Jiki1_1_Px - 25 - 100 + 150, ch_Jiki1_1_Py - 25 - 110 + 150))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mtx
                        g.DrawImage(picJiki1_2_Kou1_1_1.Image, ch_Jiki1_1_Px - 25 - 100, ch_Jiki1_1_Py - 25 - 110, 300, 300)
                        g.Dispose()
                        mtx.Dispose()
                    End If

                    If m_Jiki_No = 3 Then
                        Dim g As Graphics
                        Dim mtx As New System.Drawing.Drawing2D.Matrix
                        mtx.RotateAt(45 * (ch_Jiki1_1_BonBon_Cnt - 1), New Point(ch_Jiki1_1_Px - 25 - 100 + 150, ch_Jiki1_1_Py - 25 - 110 + 150))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mtx
                        g.DrawImage(picJiki1_3_Kou1_1_1.Image, ch_Jiki1_1_Px - 25 - 100, ch_Jiki1_1_Py - 25 - 110, 300, 300)
                        g.Dispose()
                        mtx.Dispose()
                    End If

                End If
            End If

            '-------------
            ' BladeCircle-2
            '-------------
            If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then


                ' This pattern has twice as many steps as the odd pattern, at half the angle each.
                If ch_Jiki1_1_BonBon_Cnt >= 1 And ch_Jiki1_1_BonBon_Cnt <= 18 Then

                    If m_Jiki_No = 1 Then
                        Dim g As Graphics
                        Dim mtx As New System.Drawing.Drawing2D.Matrix
                        ' CInt rounds half-way values to the nearest even integer. Step 2 gives
                        ' -67.5, which becomes -68, and step 18 gives 292.5, which becomes 292.
                        mtx.RotateAt(CInt(-90 + 22.5 * (ch_Jiki1_1_BonBon_Cnt - 1)), New Point(ch_Jiki1_1_Px - 25 - 100 + 150, ch_Jiki1_1_Py - 25 - 110 + 150))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mtx
                        g.DrawImage(picJiki1_1_Kou1_1_1.Image, ch_Jiki1_1_Px - 25 - 100, ch_Jiki1_1_Py - 25 - 110, 300, 300)
                        Dim g2 As Graphics
                        Dim mtx2 As New System.Drawing.Drawing2D.Matrix
                        ' This angle is the negative of the first one, so the second copy turns
                        ' the other way. Step 1 draws both copies at -90 and 90, and step 2 draws
                        ' them at -68 and 68, mirrored about the shared pivot.
                        mtx2.RotateAt(CInt(90 - 22.5 * (ch_Jiki1_1_BonBon_Cnt - 1)), New Point(ch_Jiki1_1_Px - 25 - 100 + 150, ch_Jiki1_1_Py - 25 - 110 + 150))
                        g2 = Graphics.FromImage(CanvasWork)
                        g2.Transform = mtx2
                        g2.DrawImage(picJiki1_1_Kou1_1_1.Image, ch_Jiki1_1_Px - 25 - 100, ch_Jiki1_1_Py - 25 - 110, 300, 300)
                        ' Both copies are drawn before either Graphics or Matrix is disposed. Each
                        ' copy has its own Graphics because each needs its own Transform.
                        g.Dispose()
                        mtx.Dispose()
                        g2.Dispose()
                        mtx2.Dispose()

                    End If

                    ' Same two-copy drawing as above, using the second image.
                    If m_Jiki_No = 2 Then
                        Dim g As Graphics
                        Dim mtx As New System.Drawing.Drawing2D.Matrix
                        mtx.RotateAt(CInt(-90 + 22.5 * (ch_Jiki1_1_BonBon_Cnt - 1)), New Point(ch_Jiki1_1_Px - 25 - 100 + 150, ch_Jiki1_1_Py - 25 - 110 + 150))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mtx
                        g.DrawImage(picJiki1_2_Kou1_1_1.Image, ch_Jiki1_1_Px - 25 - 100, ch_Jiki1_1_Py - 25 - 110, 300, 300)
                        Dim g2 As Graphics
                        Dim mtx2 As New System.Drawing.Drawing2D.Matrix
                        mtx2.RotateAt(CInt(90 - 22.5 * (ch_Jiki1_1_BonBon_Cnt - 1)), New Point(ch_Jiki1_1_Px - 25 - 100 + 150, ch_Jiki1_1_Py - 25 - 110 + 150))
                        g2 = Graphics.FromImage(CanvasWork)
                        g2.Transform = mtx2
                        g2.DrawImage(picJiki1_2_Kou1_1_1.Image, ch_Jiki1_1_Px - 25 - 100, ch_Jiki1_1_Py - 25 - 110, 300, 300)
                        g.Dispose()
                        mtx.Dispose()
                        g2.Dispose()
                        mtx2.Dispose()

                    End If

                    ' Same two-copy drawing as above, using the third image.
                    If m_Jiki_No = 3 Then
                        Dim g As Graphics
                        Dim mtx As New System.Drawing.Drawing2D.Matrix
                        mtx.RotateAt(CInt(-90 + 22.5 * (ch_Jiki1_1_BonBon_Cnt - 1)), New Point(ch_Jiki1_1_Px - 25 - 100 + 150, ch_Jiki1_1_Py - 25 - 110 + 150))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mtx
                        g.DrawImage(picJiki1_3_Kou1_1_1.Image, ch_Jiki1_1_Px - 25 - 100, ch_Jiki1_1_Py - 25 - 110, 300, 300)
                        Dim g2 As Graphics
                        Dim mtx2 As New System.Drawing.Drawing2D.Matrix
                        mtx2.RotateAt(CInt(90 - 22.5 * (ch_Jiki1_1_BonBon_Cnt - 1)), New Point(ch_Jiki1_1_Px - 25 - 100 + 150, ch_Jiki1_1_Py - 25 - 110 + 150))
                        g2 = Graphics.FromImage(CanvasWork)
                        g2.Transform = mtx2
                        g2.DrawImage(picJiki1_3_Kou1_1_1.Image, ch_Jiki1_1_Px - 25 - 100, ch_Jiki1_1_Py - 25 - 110, 300, 300)
                        g.Dispose()
                        mtx.Dispose()
                        g2.Dispose()
                        mtx2.Dispose()

                    End If

                End If
            End If

        End If


    End Sub

End Class
