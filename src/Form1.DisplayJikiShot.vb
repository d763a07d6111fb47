' Draws the sprites of three shot groups onto a bitmap the caller supplies. Each group has its own
' arrays indexed by slot (Active, Px, Py, Dr, Stf), an inclusive upper bound _MAX, and one _No
' value that picks the sprite set for the whole group. Each active slot is drawn 30 by 30 at (Px,
' Py), rotated about its centre by Dr plus a quarter turn. When m_Shot_Stf_On is 1 and a slot's
' Stf is 1, extra overlay images are drawn with the same rotation, and Stf is set to 2 so they are
' not drawn again while it stays 2. Nothing is drawn until m_GameTime reaches 201, and the groups
' are painted in a fixed order, so later groups cover earlier ones.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	
	
    ''' <summary>
    ''' Reads the form's shot fields and writes only to CanvasWork's pixels and to the Stf entry of
    ''' each slot that draws an overlay. It does not move, create or remove shots.
    ''' Graphics.FromImage throws on a bitmap with an indexed pixel format, and DrawImage throws on
    ''' a Nothing image, so CanvasWork and every picture box image used here must be set.
    ''' </summary>
    Sub DisplayJikiShot(ByVal CanvasWork As System.Drawing.Bitmap)
        ' Slot indexes for the three groups; each is used only by its own loop.
        Dim ch_Jiki1_1_Shot1_1_3Wt1_1 As Integer
        Dim ch_Jiki1_1_Shot1_1_5Wt1_1 As Integer
        Dim ch_Jiki1_1_Shot1_1_7Wt1_1 As Integer
        ' The two loops below use the same gate. While m_GameTime is 200 or less, none of the
        ' three groups draws, and every slot's Stf is left unchanged.
        If m_GameTime >= 201 Then
            ' Runs from 0 through _MAX inclusive, so each slot array needs at least _MAX + 1
            ' elements. A _MAX of -1 gives an empty loop.
            For ch_Jiki1_1_Shot1_1_3Wt1_1 = 0 To ch_Jiki1_1_Shot1_1_3Wt1_1_MAX
                ' Only an Active value of exactly 1 draws. Any other value leaves the slot
                ' untouched.
                If ch_Jiki1_1_Shot1_1_3Wt1_1_Active(ch_Jiki1_1_Shot1_1_3Wt1_1) = 1 Then
                    ' _No is one value for the whole group, not one per slot, so every active slot
                    ' in this pass uses the same sprite set. Values 1 to 4 each select one block,
                    ' and the blocks exclude each other. Any other value draws nothing, although
                    ' every slot is still visited.
                    If ch_Jiki1_1_Shot1_1_3Wt1_1_No = 1 Then
                        Dim chJiki1_1Shot1_1 As Drawing.Graphics
                        ' A fresh matrix and Graphics are made for each slot because each slot has
                        ' its own angle and pivot. Both are disposed at the end of the block.
                        Dim rMatrix As New Drawing2D.Matrix
                        ' Dr is in radians. Adding 1.5707963267948966 (a quarter turn) and
                        ' multiplying by 180/π gives the degrees RotateAt expects: Dr = 0 gives 90
                        ' degrees, and Dr = -1.5707963267948966 gives 0. The pivot (Px + 15, Py +
                        ' 15) is the centre of the 30 by 30 rectangle drawn next, so the sprite
                        ' turns in place. For example, Px = 100 and Py = 200 pivot at (115, 215).
                        rMatrix.RotateAt(CSng((1.5707963267948966 + ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(ch_Jiki1_1_Shot1_1_3Wt1_1)) * 180 / 3.141592653589793), New Point(ch_Jiki1_1_Shot1_1_3Wt1_1_Px(ch_Jiki1_1_Shot1_1_3Wt1_1) + 15, ch_Jiki1_1_Shot1_1_3Wt1_1_Py(ch_Jiki1_1_Shot1_1_3Wt1_1) + 15))
                        chJiki1_1Shot1_1 = Drawing.Graphics.FromImage(CanvasWork)
                        ' Setting Transform before any DrawImage makes the sprite and every
                        ' overlay below share one rotation. Coordinates are still given in
                        ' unrotated canvas space.
                        chJiki1_1Shot1_1.Transform = rMatrix
                        ' Scales the image to 30 by 30 at the slot's top-left corner, whatever the
                        ' image's own size.
                        chJiki1_1Shot1_1.DrawImage(Me.picJiki1_1Shot1_1.Image, ch_Jiki1_1_Shot1_1_3Wt1_1_Px(ch_Jiki1_1_Shot1_1_3Wt1_1), ch_Jiki1_1_Shot1_1_3Wt1_1_Py(ch_Jiki1_1_Shot1_1_3Wt1_1), 30, 30)
                        ' Overlays need both the shared switch m_Shot_Stf_On and the slot's own
                        ' Stf to be 1. If either is off, only the base sprite is drawn.
                        If m_Shot_Stf_On = 1 Then
                            If ch_Jiki1_1_Shot1_1_3Wt1_1_Stf(ch_Jiki1_1_Shot1_1_3Wt1_1) = 1 Then
                                ' The two 16-wide side pieces start at Px + 17 and Px - 3, so
                                ' their centres are Px + 25 and Px + 5, ten pixels either side of
                                ' the pivot x of Px + 15. Their 50-tall span, Py - 10 to Py + 40,
                                ' is centred on the pivot y of Py + 15. Keeping the pieces
                                ' symmetric about the pivot keeps the overlay aligned with the
                                ' sprite at any angle.
                                chJiki1_1Shot1_1.DrawImage(Me.picMyshot1yg.Image, ch_Jiki1_1_Shot1_1_3Wt1_1_Px(ch_Jiki1_1_Shot1_1_3Wt1_1) + 7 + 10, ch_Jiki1_1_Shot1_1_3Wt1_1_Py(ch_Jiki1_1_Shot1_1_3Wt1_1) - 10, 16, 50)
                                chJiki1_1Shot1_1.DrawImage(Me.picMyshot1yg.Image, ch_Jiki1_1_Shot1_1_3Wt1_1_Px(ch_Jiki1_1_Shot1_1_3Wt1_1) + 7 - 10, ch_Jiki1_1_Shot1_1_3Wt1_1_Py(ch_Jiki1_1_Shot1_1_3Wt1_1) - 10, 16, 50)
                                ' The narrower middle piece (12 wide, from Px + 9) is also centred
                                ' on Px + 15. It starts 6 pixels higher, at Py - 16, so it reaches
                                ' further past the sprite's top edge.
                                chJiki1_1Shot1_1.DrawImage(Me.picMyshot1yg.Image, ch_Jiki1_1_Shot1_1_3Wt1_1_Px(ch_Jiki1_1_Shot1_1_3Wt1_1) + 9, ch_Jiki1_1_Shot1_1_3Wt1_1_Py(ch_Jiki1_1_Shot1_1_3Wt1_1) - 10 - 6, 12, 50)
                                ' After Stf becomes 2, this slot's overlay is not drawn again
                                ' while Stf stays 2. The base sprite is still drawn on every call.
                                ch_Jiki1_1_Shot1_1_3Wt1_1_Stf(ch_Jiki1_1_Shot1_1_3Wt1_1) = 2
                            End If
                        End If
                        ' Releases the per-slot GDI+ objects. The drawing already sits in
                        ' CanvasWork's pixels, so disposing loses nothing.
                        chJiki1_1Shot1_1.Dispose()
                        rMatrix.Dispose()
                    End If
                    ' Same geometry as block 1. Only the base sprite (picJiki1_1Shot1_2) and the
                    ' overlay image (picMyshot1ygy) differ.
                    If ch_Jiki1_1_Shot1_1_3Wt1_1_No = 2 Then
                        Dim chJiki1_1Shot1_2 As Drawing.Graphics
                        Dim rMatrix As New Drawing2D.Matrix
                        rMatrix.RotateAt(CSng((1.5707963267948966 + ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(ch_Jiki1_1_Shot1_1_3Wt1_1)) * 180 / 3.141592653589793), New Point(ch_Jiki1_1_Shot1_1_3Wt1_1_Px(ch_Jiki1_1_Shot1_1_3Wt1_1) + 15, ch_Jiki1_1_Shot1_1_3Wt1_1_Py(ch_Jiki1_1_Shot1_1_3Wt1_1) + 15))
                        chJiki1_1Shot1_2 = Drawing.Graphics.FromImage(CanvasWork)
                        chJiki1_1Shot1_2.Transform = rMatrix
                        chJiki1_1Shot1_2.DrawImage(Me.picJiki1_1Shot1_2.Image, ch_Jiki1_1_Shot1_1_3Wt1_1_Px(ch_Jiki1_1_Shot1_1_3Wt1_1), ch_Jiki1_1_Shot1_1_3Wt1_1_Py(ch_Jiki1_1_Shot1_1_3Wt1_1), 30, 30)
                        If m_Shot_Stf_On = 1 Then
                            If ch_Jiki1_1_Shot1_1_3Wt1_1_Stf(ch_Jiki1_1_Shot1_1_3Wt1_1) = 1 Then
                                chJiki1_1Shot1_2.DrawImage(Me.picMyshot1ygy.Image, ch_Jiki1_1_Shot1_1_3Wt1_1_Px(ch_Jiki1_1_Shot1_1_3Wt1_1) + 7 + 10, ch_Jiki1_1_Shot1_1_3Wt1_1_Py(ch_Jiki1_1_Shot1_1_3Wt1_1) - 10, 16, 50)
                                chJiki1_1Shot1_2.DrawImage(Me.picMyshot1ygy.Image, ch_Jiki1_1_Shot1_1_3Wt1_1_Px(ch_Jiki1_1_Shot1_1_3Wt1_1) + 7 - 10, ch_Jiki1_1_Shot1_1_3Wt1_1_Py(ch_Jiki1_1_Shot1_1_3Wt1_1) - 10, 16, 50)
                                chJiki1_1Shot1_2.DrawImage(Me.picMyshot1ygy.Image, ch_Jiki1_1_Shot1_1_3Wt1_1_Px(ch_Jiki1_1_Shot1_1_3Wt1_1) + 9, ch_Jiki1_1_Shot1_1_3Wt1_1_Py(ch_Jiki1_1_Shot1_1_3Wt1_1) - 10 - 6, 12, 50)
                                ch_Jiki1_1_Shot1_1_3Wt1_1_Stf(ch_Jiki1_1_Shot1_1_3Wt1_1) = 2
                            End If
                        End If
                        chJiki1_1Shot1_2.Dispose()
                        rMatrix.Dispose()
                    End If
                    ' Block 3 uses picJiki1_1Shot1_5 and picMyshot1ygb. Its side pieces match
                    ' block 1, but its middle piece is larger.
                    If ch_Jiki1_1_Shot1_1_3Wt1_1_No = 3 Then
                        Dim chJiki1_1Shot1_4 As Drawing.Graphics
                        Dim rMatrix As New Drawing2D.Matrix
                        rMatrix.RotateAt(CSng((1.5707963267948966 + ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(ch_Jiki1_1_Shot1_1_3Wt1_1)) * 180 / 3.141592653589793), New Point(ch_Jiki1_1_Shot1_1_3Wt1_1_Px(ch_Jiki1_1_Shot1_1_3Wt1_1) + 15, ch_Jiki1_1_Shot1_1_3Wt1_1_Py(ch_Jiki1_1_Shot1_1_3Wt1_1) + 15))
                        chJiki1_1Shot1_4 = Drawing.Graphics.FromImage(CanvasWork)
                        chJiki1_1Shot1_4.Transform = rMatrix
                        chJiki1_1Shot1_4.DrawImage(Me.picJiki1_1Shot1_5.Image, ch_Jiki1_1_Shot1_1_3Wt1_1_Px(ch_Jiki1_1_Shot1_1_3Wt1_1), ch_Jiki1_1_Shot1_1_3Wt1_1_Py(ch_Jiki1_1_Shot1_1_3Wt1_1), 30, 30)
                        If m_Shot_Stf_On = 1 Then
                            If ch_Jiki1_1_Shot1_1_3Wt1_1_Stf(ch_Jiki1_1_Shot1_1_3Wt1_1) = 1 Then
                                chJiki1_1Shot1_4.DrawImage(Me.picMyshot1ygb.Image, ch_Jiki1_1_Shot1_1_3Wt1_1_Px(ch_Jiki1_1_Shot1_1_3Wt1_1) + 7 + 10, ch_Jiki1_1_Shot1_1_3Wt1_1_Py(ch_Jiki1_1_Shot1_1_3Wt1_1) - 10, 16, 50)
                                chJiki1_1Shot1_4.DrawImage(Me.picMyshot1ygb.Image, ch_Jiki1_1_Shot1_1_3Wt1_1_Px(ch_Jiki1_1_Shot1_1_3Wt1_1) + 7 - 10, ch_Jiki1_1_Shot1_1_3Wt1_1_Py(ch_Jiki1_1_Shot1_1_3Wt1_1) - 10, 16, 50)
                                ' The middle piece here is 20 by 60 from (Px + 5, Py - 14). It
                                ' spans Px + 5 to Px + 25, still centred on the pivot x of Px +
                                ' 15, and Py - 14 to Py + 46.
                                chJiki1_1Shot1_4.DrawImage(Me.picMyshot1ygb.Image, ch_Jiki1_1_Shot1_1_3Wt1_1_Px(ch_Jiki1_1_Shot1_1_3Wt1_1) + 5, ch_Jiki1_1_Shot1_1_3Wt1_1_Py(ch_Jiki1_1_Shot1_1_3Wt1_1) - 10 - 4, 20, 60)
                                ch_Jiki1_1_Shot1_1_3Wt1_1_Stf(ch_Jiki1_1_Shot1_1_3Wt1_1) = 2
                            End If
                        End If
                        chJiki1_1Shot1_4.Dispose()
                        rMatrix.Dispose()
                    End If
                    ' Block 4 uses the sprite picJiki1_1Shot1_8 with the same overlay image as
                    ' block 1, picMyshot1yg.
                    If ch_Jiki1_1_Shot1_1_3Wt1_1_No = 4 Then
                        Dim chJiki1_1Shot1_8 As Drawing.Graphics
                        Dim rMatrix As New Drawing2D.Matrix
                        rMatrix.RotateAt(CSng((1.5707963267948966 + ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(ch_Jiki1_1_Shot1_1_3Wt1_1)) * 180 / 3.141592653589793), New Point(ch_Jiki1_1_Shot1_1_3Wt1_1_Px(ch_Jiki1_1_Shot1_1_3Wt1_1) + 15, ch_Jiki1_1_Shot1_1_3Wt1_1_Py(ch_Jiki1_1_Shot1_1_3Wt1_1) + 15))
                        chJiki1_1Shot1_8 = Drawing.Graphics.FromImage(CanvasWork)
                        chJiki1_1Shot1_8.Transform = rMatrix
                        chJiki1_1Shot1_8.DrawImage(Me.picJiki1_1Shot1_8.Image, ch_Jiki1_1_Shot1_1_3Wt1_1_Px(ch_Jiki1_1_Shot1_1_3Wt1_1), ch_Jiki1_1_Shot1_1_3Wt1_1_Py(ch_Jiki1_1_Shot1_1_3Wt1_1), 30, 30)
                        If m_Shot_Stf_On = 1 Then
                            If ch_Jiki1_1_Shot1_1_3Wt1_1_Stf(ch_Jiki1_1_Shot1_1_3Wt1_1) = 1 Then
                                ' The side pieces are 60 tall here (Py - 10 to Py + 50), so they
                                ' reach 10 pixels further below the sprite than in block 1. The
                                ' middle piece below is 20 by 50, from Py - 14.
                                chJiki1_1Shot1_8.DrawImage(Me.picMyshot1yg.Image, ch_Jiki1_1_Shot1_1_3Wt1_1_Px(ch_Jiki1_1_Shot1_1_3Wt1_1) + 7 + 10, ch_Jiki1_1_Shot1_1_3Wt1_1_Py(ch_Jiki1_1_Shot1_1_3Wt1_1) - 10, 16, 60)
                                chJiki1_1Shot1_8.DrawImage(Me.picMyshot1yg.Image, ch_Jiki1_1_Shot1_1_3Wt1_1_Px(ch_Jiki1_1_Shot1_1_3Wt1_1) + 7 - 10, ch_Jiki1_1_Shot1_1_3Wt1_1_Py(ch_Jiki1_1_Shot1_1_3Wt1_1) - 10, 16, 60)
                                chJiki1_1Shot1_8.DrawImage(Me.picMyshot1yg.Image, ch_Jiki1_1_Shot1_1_3Wt1_1_Px(ch_Jiki1_1_Shot1_1_3Wt1_1) + 5, ch_Jiki1_1_Shot1_1_3Wt1_1_Py(ch_Jiki1_1_Shot1_1_3Wt1_1) - 10 - 4, 20, 50)
                                ch_Jiki1_1_Shot1_1_3Wt1_1_Stf(ch_Jiki1_1_Shot1_1_3Wt1_1) = 2
                            End If
                        End If
                        chJiki1_1Shot1_8.Dispose()
                        rMatrix.Dispose()
                    End If
                End If
            Next
        End If

        ' The second group has the same structure as the first, with its own arrays, _MAX and _No.
        ' It draws sprites 1, 3, 6 and 9 for _No values 1 to 4. Because it runs after the first
        ' group, its images cover anything the first group drew in the same place.
        If m_GameTime >= 201 Then
            For ch_Jiki1_1_Shot1_1_5Wt1_1 = 0 To ch_Jiki1_1_Shot1_1_5Wt1_1_MAX
                If ch_Jiki1_1_Shot1_1_5Wt1_1_Active(ch_Jiki1_1_Shot1_1_5Wt1_1) = 1 Then
                    If ch_Jiki1_1_Shot1_1_5Wt1_1_No = 1 Then
                        Dim chJiki1_1Shot1_1 As Drawing.Graphics
                        Dim rMatrix As New Drawing2D.Matrix
                        rMatrix.RotateAt(CSng((1.5707963267948966 + ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(ch_Jiki1_1_Shot1_1_5Wt1_1)) * 180 / 3.141592653589793), New Point(ch_Jiki1_1_Shot1_1_5Wt1_1_Px(ch_Jiki1_1_Shot1_1_5Wt1_1) + 15, ch_Jiki1_1_Shot1_1_5Wt1_1_Py(ch_Jiki1_1_Shot1_1_5Wt1_1) + 15))
                        chJiki1_1Shot1_1 = Drawing.Graphics.FromImage(CanvasWork)
                        chJiki1_1Shot1_1.Transform = rMatrix
                        chJiki1_1Shot1_1.DrawImage(Me.picJiki1_1Shot1_1.Image, ch_Jiki1_1_Shot1_1_5Wt1_1_Px(ch_Jiki1_1_Shot1_1_5Wt1_1), ch_Jiki1_1_Shot1_1_5Wt1_1_Py(ch_Jiki1_1_Shot1_1_5Wt1_1), 30, 30)
                        If m_Shot_Stf_On = 1 Then
                            If ch_Jiki1_1_Shot1_1_5Wt1_1_Stf(ch_Jiki1_1_Shot1_1_5Wt1_1) = 1 Then
                                ' Side offsets of ±6 put the side piece centres at Px + 21 and Px
                                ' + 9, closer together than the ±10 of the first group. The middle
                                ' piece matches the first group's block 1.
                                chJiki1_1Shot1_1.DrawImage(Me.picMyshot1yg.Image, ch_Jiki1_1_Shot1_1_5Wt1_1_Px(ch_Jiki1_1_Shot1_1_5Wt1_1) + 7 + 6, ch_Jiki1_1_Shot1_1_5Wt1_1_Py(ch_Jiki1_1_Shot1_1_5Wt1_1) - 10, 16, 50)
                                chJiki1_1Shot1_1.DrawImage(Me.picMyshot1yg.Image, ch_Jiki1_1_Shot1_1_5Wt1_1_Px(ch_Jiki1_1_Shot1_1_5Wt1_1) + 7 - 6, ch_Jiki1_1_Shot1_1_5Wt1_1_Py(ch_Jiki1_1_Shot1_1_5Wt1_1) - 10, 16, 50)
                                chJiki1_1Shot1_1.DrawImage(Me.picMyshot1yg.Image, ch_Jiki1_1_Shot1_1_5Wt1_1_Px(ch_Jiki1_1_Shot1_1_5Wt1_1) + 9, ch_Jiki1_1_Shot1_1_5Wt1_1_Py(ch_Jiki1_1_Shot1_1_5Wt1_1) - 10 - 6, 12, 50)
                                ch_Jiki1_1_Shot1_1_5Wt1_1_Stf(ch_Jiki1_1_Shot1_1_5Wt1_1) = 2
                            End If
                        End If
                        chJiki1_1Shot1_1.Dispose()
                        rMatrix.Dispose()
                    End If
                    ' Block 2 of this group uses sprite picJiki1_1Shot1_3 and overlay
                    ' picMyshot1ygb, with a layout found nowhere else.
                    If ch_Jiki1_1_Shot1_1_5Wt1_1_No = 2 Then
                        Dim chJiki1_1Shot1_2 As Drawing.Graphics
                        Dim rMatrix As New Drawing2D.Matrix
                        rMatrix.RotateAt(CSng((1.5707963267948966 + ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(ch_Jiki1_1_Shot1_1_5Wt1_1)) * 180 / 3.141592653589793), New Point(ch_Jiki1_1_Shot1_1_5Wt1_1_Px(ch_Jiki1_1_Shot1_1_5Wt1_1) + 15, ch_Jiki1_1_Shot1_1_5Wt1_1_Py(ch_Jiki1_1_Shot1_1_5Wt1_1) + 15))
                        chJiki1_1Shot1_2 = Drawing.Graphics.FromImage(CanvasWork)
                        chJiki1_1Shot1_2.Transform = rMatrix
                        chJiki1_1Shot1_2.DrawImage(Me.picJiki1_1Shot1_3.Image, ch_Jiki1_1_Shot1_1_5Wt1_1_Px(ch_Jiki1_1_Shot1_1_5Wt1_1), ch_Jiki1_1_Shot1_1_5Wt1_1_Py(ch_Jiki1_1_Shot1_1_5Wt1_1), 30, 30)
                        If m_Shot_Stf_On = 1 Then
                            If ch_Jiki1_1_Shot1_1_5Wt1_1_Stf(ch_Jiki1_1_Shot1_1_5Wt1_1) = 1 Then
                                ' All three pieces are 16 by 50 and shifted down. The side pieces
                                ' start at Py - 4, with centres at Px + 23 and Px + 7, eight
                                ' pixels either side of Px + 15. The middle piece starts at (Px +
                                ' 7, Py - 8), centred on the pivot x.
                                chJiki1_1Shot1_2.DrawImage(Me.picMyshot1ygb.Image, ch_Jiki1_1_Shot1_1_5Wt1_1_Px(ch_Jiki1_1_Shot1_1_5Wt1_1) + 7 + 8, ch_Jiki1_1_Shot1_1_5Wt1_1_Py(ch_Jiki1_1_Shot1_1_5Wt1_1) - 10 + 6, 16, 50)
                                chJiki1_1Shot1_2.DrawImage(Me.picMyshot1ygb.Image, ch_Jiki1_1_Shot1_1_5Wt1_1_Px(ch_Jiki1_1_Shot1_1_5Wt1_1) + 7 - 8, ch_Jiki1_1_Shot1_1_5Wt1_1_Py(ch_Jiki1_1_Shot1_1_5Wt1_1) - 10 + 6, 16, 50)
                                chJiki1_1Shot1_2.DrawImage(Me.picMyshot1ygb.Image, ch_Jiki1_1_Shot1_1_5Wt1_1_Px(ch_Jiki1_1_Shot1_1_5Wt1_1) + 7, ch_Jiki1_1_Shot1_1_5Wt1_1_Py(ch_Jiki1_1_Shot1_1_5Wt1_1) - 10 + 2, 16, 50)
                                ch_Jiki1_1_Shot1_1_5Wt1_1_Stf(ch_Jiki1_1_Shot1_1_5Wt1_1) = 2
                            End If
                        End If
                        chJiki1_1Shot1_2.Dispose()
                        rMatrix.Dispose()
                    End If
                    If ch_Jiki1_1_Shot1_1_5Wt1_1_No = 3 Then
                        Dim chJiki1_1Shot1_4 As Drawing.Graphics
                        Dim rMatrix As New Drawing2D.Matrix
                        rMatrix.RotateAt(CSng((1.5707963267948966 + ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(ch_Jiki1_1_Shot1_1_5Wt1_1)) * 180 / 3.141592653589793), New Point(ch_Jiki1_1_Shot1_1_5Wt1_1_Px(ch_Jiki1_1_Shot1_1_5Wt1_1) + 15, ch_Jiki1_1_Shot1_1_5Wt1_1_Py(ch_Jiki1_1_Shot1_1_5Wt1_1) + 15))
                        chJiki1_1Shot1_4 = Drawing.Graphics.FromImage(CanvasWork)
                        chJiki1_1Shot1_4.Transform = rMatrix
                        chJiki1_1Shot1_4.DrawImage(Me.picJiki1_1Shot1_6.Image, ch_Jiki1_1_Shot1_1_5Wt1_1_Px(ch_Jiki1_1_Shot1_1_5Wt1_1), ch_Jiki1_1_Shot1_1_5Wt1_1_Py(ch_Jiki1_1_Shot1_1_5Wt1_1), 30, 30)
                        If m_Shot_Stf_On = 1 Then
                            If ch_Jiki1_1_Shot1_1_5Wt1_1_Stf(ch_Jiki1_1_Shot1_1_5Wt1_1) = 1 Then
                                ' Same layout as this group's block 1, with picMyshot1ygr as the
                                ' overlay image and picJiki1_1Shot1_6 as the sprite.
                                chJiki1_1Shot1_4.DrawImage(Me.picMyshot1ygr.Image, ch_Jiki1_1_Shot1_1_5Wt1_1_Px(ch_Jiki1_1_Shot1_1_5Wt1_1) + 7 + 6, ch_Jiki1_1_Shot1_1_5Wt1_1_Py(ch_Jiki1_1_Shot1_1_5Wt1_1) - 10, 16, 50)
                                chJiki1_1Shot1_4.DrawImage(Me.picMyshot1ygr.Image, ch_Jiki1_1_Shot1_1_5Wt1_1_Px(ch_Jiki1_1_Shot1_1_5Wt1_1) + 7 - 6, ch_Jiki1_1_Shot1_1_5Wt1_1_Py(ch_Jiki1_1_Shot1_1_5Wt1_1) - 10, 16, 50)
                                chJiki1_1Shot1_4.DrawImage(Me.picMyshot1ygr.Image, ch_Jiki1_1_Shot1_1_5Wt1_1_Px(ch_Jiki1_1_Shot1_1_5Wt1_1) + 9, ch_Jiki1_1_Shot1_1_5Wt1_1_Py(ch_Jiki1_1_Shot1_1_5Wt1_1) - 10 - 6, 12, 50)
                                ch_Jiki1_1_Shot1_1_5Wt1_1_Stf(ch_Jiki1_1_Shot1_1_5Wt1_1) = 2
                            End If
                        End If
                        chJiki1_1Shot1_4.Dispose()
                        rMatrix.Dispose()
                    End If
                    ' Block 4 of this group uses sprite picJiki1_1Shot1_9 and overlay
                    ' picMyshot1ygp.
                    If ch_Jiki1_1_Shot1_1_5Wt1_1_No = 4 Then
                        Dim chJiki1_1Shot1_8 As Drawing.Graphics
                        Dim rMatrix As New Drawing2D.Matrix
                        rMatrix.RotateAt(CSng((1.5707963267948966 + ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(ch_Jiki1_1_Shot1_1_5Wt1_1)) * 180 / 3.141592653589793), New Point(ch_Jiki1_1_Shot1_1_5Wt1_1_Px(ch_Jiki1_1_Shot1_1_5Wt1_1) + 15, ch_Jiki1_1_Shot1_1_5Wt1_1_Py(ch_Jiki1_1_Shot1_1_5Wt1_1) + 15))
                        chJiki1_1Shot1_8 = Drawing.Graphics.FromImage(CanvasWork)
                        chJiki1_1Shot1_8.Transform = rMatrix
                        chJiki1_1Shot1_8.DrawImage(Me.picJiki1_1Shot1_9.Image, ch_Jiki1_1_Shot1_1_5Wt1_1_Px(ch_Jiki1_1_Shot1_1_5Wt1_1), ch_Jiki1_1_Shot1_1_5Wt1_1_Py(ch_Jiki1_1_Shot1_1_5Wt1_1), 30, 30)
                        If m_Shot_Stf_On = 1 Then
                            If ch_Jiki1_1_Shot1_1_5Wt1_1_Stf(ch_Jiki1_1_Shot1_1_5Wt1_1) = 1 Then
                                ' Offsets of ±7 centre the side pieces at Px + 22 and Px + 8,
                                ' again symmetric about Px + 15.
                                chJiki1_1Shot1_8.DrawImage(Me.picMyshot1ygp.Image, ch_Jiki1_1_Shot1_1_5Wt1_1_Px(ch_Jiki1_1_Shot1_1_5Wt1_1) + 7 + 7, ch_Jiki1_1_Shot1_1_5Wt1_1_Py(ch_Jiki1_1_Shot1_1_5Wt1_1) - 10, 16, 50)
                                chJiki1_1Shot1_8.DrawImage(Me.picMyshot1ygp.Image, ch_Jiki1_1_Shot1_1_5Wt1_1_Px(ch_Jiki1_1_Shot1_1_5Wt1_1) + 7 - 7, ch_Jiki1_1_Shot1_1_5Wt1_1_Py(ch_Jiki1_1_Shot1_1_5Wt1_1) - 10, 16, 50)
                                chJiki1_1Shot1_8.DrawImage(Me.picMyshot1ygp.Image, ch_Jiki1_1_Shot1_1_5Wt1_1_Px(ch_Jiki1_1_Shot1_1_5Wt1_1) + 9, ch_Jiki1_1_Shot1_1_5Wt1_1_Py(ch_Jiki1_1_Shot1_1_5Wt1_1) - 10 - 6, 12, 50)
                                ch_Jiki1_1_Shot1_1_5Wt1_1_Stf(ch_Jiki1_1_Shot1_1_5Wt1_1) = 2
                            End If
                        End If
                        chJiki1_1Shot1_8.Dispose()
                        rMatrix.Dispose()
                    End If
                End If
            Next
        End If

        ' The third group is drawn last and so lies on top of the other two. It draws sprites 1,
        ' 4, 7 and 10 for _No values 1 to 4.
        If m_GameTime >= 201 Then
            For ch_Jiki1_1_Shot1_1_7Wt1_1 = 0 To ch_Jiki1_1_Shot1_1_7Wt1_1_MAX
                If ch_Jiki1_1_Shot1_1_7Wt1_1_Active(ch_Jiki1_1_Shot1_1_7Wt1_1) = 1 Then
                    If ch_Jiki1_1_Shot1_1_7Wt1_1_No = 1 Then
                        Dim chJiki1_1Shot1_1 As Drawing.Graphics
                        Dim rMatrix As New Drawing2D.Matrix
                        rMatrix.RotateAt(CSng((1.5707963267948966 + ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(ch_Jiki1_1_Shot1_1_7Wt1_1)) * 180 / 3.141592653589793), New Point(ch_Jiki1_1_Shot1_1_7Wt1_1_Px(ch_Jiki1_1_Shot1_1_7Wt1_1) + 15, ch_Jiki1_1_Shot1_1_7Wt1_1_Py(ch_Jiki1_1_Shot1_1_7Wt1_1) + 15))
                        chJiki1_1Shot1_1 = Drawing.Graphics.FromImage(CanvasWork)
                        chJiki1_1Shot1_1.Transform = rMatrix
                        chJiki1_1Shot1_1.DrawImage(Me.picJiki1_1Shot1_1.Image, ch_Jiki1_1_Shot1_1_7Wt1_1_Px(ch_Jiki1_1_Shot1_1_7Wt1_1), ch_Jiki1_1_Shot1_1_7Wt1_1_Py(ch_Jiki1_1_Shot1_1_7Wt1_1), 30, 30)
                        If m_Shot_Stf_On = 1 Then
                            If ch_Jiki1_1_Shot1_1_7Wt1_1_Stf(ch_Jiki1_1_Shot1_1_7Wt1_1) = 1 Then
                                ' The overlay layout here matches the second group's block 1: side
                                ' pieces at ±6 and a 12-wide middle piece from Py - 16.
                                chJiki1_1Shot1_1.DrawImage(Me.picMyshot1yg.Image, ch_Jiki1_1_Shot1_1_7Wt1_1_Px(ch_Jiki1_1_Shot1_1_7Wt1_1) + 7 + 6, ch_Jiki1_1_Shot1_1_7Wt1_1_Py(ch_Jiki1_1_Shot1_1_7Wt1_1) - 10, 16, 50)
                                chJiki1_1Shot1_1.DrawImage(Me.picMyshot1yg.Image, ch_Jiki1_1_Shot1_1_7Wt1_1_Px(ch_Jiki1_1_Shot1_1_7Wt1_1) + 7 - 6, ch_Jiki1_1_Shot1_1_7Wt1_1_Py(ch_Jiki1_1_Shot1_1_7Wt1_1) - 10, 16, 50)
                                chJiki1_1Shot1_1.DrawImage(Me.picMyshot1yg.Image, ch_Jiki1_1_Shot1_1_7Wt1_1_Px(ch_Jiki1_1_Shot1_1_7Wt1_1) + 9, ch_Jiki1_1_Shot1_1_7Wt1_1_Py(ch_Jiki1_1_Shot1_1_7Wt1_1) - 10 - 6, 12, 50)
                                ch_Jiki1_1_Shot1_1_7Wt1_1_Stf(ch_Jiki1_1_Shot1_1_7Wt1_1) = 2
                            End If
                        End If
                        chJiki1_1Shot1_1.Dispose()
                        rMatrix.Dispose()
                    End If
                    If ch_Jiki1_1_Shot1_1_7Wt1_1_No = 2 Then
                        Dim chJiki1_1Shot1_2 As Drawing.Graphics
                        Dim rMatrix As New Drawing2D.Matrix
                        rMatrix.RotateAt(CSng((1.5707963267948966 + ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(ch_Jiki1_1_Shot1_1_7Wt1_1)) * 180 / 3.141592653589793), New Point(ch_Jiki1_1_Shot1_1_7Wt1_1_Px(ch_Jiki1_1_Shot1_1_7Wt1_1) + 15, ch_Jiki1_1_Shot1_1_7Wt1_1_Py(ch_Jiki1_1_Shot1_1_7Wt1_1) + 15))
                        chJiki1_1Shot1_2 = Drawing.Graphics.FromImage(CanvasWork)
                        chJiki1_1Shot1_2.Transform = rMatrix
                        chJiki1_1Shot1_2.DrawImage(Me.picJiki1_1Shot1_4.Image, ch_Jiki1_1_Shot1_1_7Wt1_1_Px(ch_Jiki1_1_Shot1_1_7Wt1_1), ch_Jiki1_1_Shot1_1_7Wt1_1_Py(ch_Jiki1_1_Shot1_1_7Wt1_1), 30, 30)
                        If m_Shot_Stf_On = 1 Then
                            If ch_Jiki1_1_Shot1_1_7Wt1_1_Stf(ch_Jiki1_1_Shot1_1_7Wt1_1) = 1 Then
                                ' Same ±6 layout, with picMyshot1ygp as the overlay and
                                ' picJiki1_1Shot1_4 as the sprite.
                                chJiki1_1Shot1_2.DrawImage(Me.picMyshot1ygp.Image, ch_Jiki1_1_Shot1_1_7Wt1_1_Px(ch_Jiki1_1_Shot1_1_7Wt1_1) + 7 + 6, ch_Jiki1_1_Shot1_1_7Wt1_1_Py(ch_Jiki1_1_Shot1_1_7Wt1_1) - 10, 16, 50)
                                chJiki1_1Shot1_2.DrawImage(Me.picMyshot1ygp.Image, ch_Jiki1_1_Shot1_1_7Wt1_1_Px(ch_Jiki1_1_Shot1_1_7Wt1_1) + 7 - 6, ch_Jiki1_1_Shot1_1_7Wt1_1_Py(ch_Jiki1_1_Shot1_1_7Wt1_1) - 10, 16, 50)
                                chJiki1_1Shot1_2.DrawImage(Me.picMyshot1ygp.Image, ch_Jiki1_1_Shot1_1_7Wt1_1_Px(ch_Jiki1_1_Shot1_1_7Wt1_1) + 9, ch_Jiki1_1_Shot1_1_7Wt1_1_Py(ch_Jiki1_1_Shot1_1_7Wt1_1) - 10 - 6, 12, 50)
                                ch_Jiki1_1_Shot1_1_7Wt1_1_Stf(ch_Jiki1_1_Shot1_1_7Wt1_1) = 2
                            End If
                        End If
                        chJiki1_1Shot1_2.Dispose()
                        rMatrix.Dispose()
                    End If
                    If ch_Jiki1_1_Shot1_1_7Wt1_1_No = 3 Then
                        Dim chJiki1_1Shot1_4 As Drawing.Graphics
                        Dim rMatrix As New Drawing2D.Matrix
                        rMatrix.RotateAt(CSng((1.5707963267948966 + ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(ch_Jiki1_1_Shot1_1_7Wt1_1)) * 180 / 3.141592653589793), New Point(ch_Jiki1_1_Shot1_1_7Wt1_1_Px(ch_Jiki1_1_Shot1_1_7Wt1_1) + 15, ch_Jiki1_1_Shot1_1_7Wt1_1_Py(ch_Jiki1_1_Shot1_1_7Wt1_1) + 15))
                        chJiki1_1Shot1_4 = Drawing.Graphics.FromImage(CanvasWork)
                        chJiki1_1Shot1_4.Transform = rMatrix
                        chJiki1_1Shot1_4.DrawImage(Me.picJiki1_1Shot1_7.Image, ch_Jiki1_1_Shot1_1_7Wt1_1_Px(ch_Jiki1_1_Shot1_1_7Wt1_1), ch_Jiki1_1_Shot1_1_7Wt1_1_Py(ch_Jiki1_1_Shot1_1_7Wt1_1), 30, 30)
                        If m_Shot_Stf_On = 1 Then
                            If ch_Jiki1_1_Shot1_1_7Wt1_1_Stf(ch_Jiki1_1_Shot1_1_7Wt1_1) = 1 Then
                                ' Block 3 of this group repeats block 1's layout and overlay image
                                ' under sprite picJiki1_1Shot1_7.
                                chJiki1_1Shot1_4.DrawImage(Me.picMyshot1yg.Image, ch_Jiki1_1_Shot1_1_7Wt1_1_Px(ch_Jiki1_1_Shot1_1_7Wt1_1) + 7 + 6, ch_Jiki1_1_Shot1_1_7Wt1_1_Py(ch_Jiki1_1_Shot1_1_7Wt1_1) - 10, 16, 50)
                                chJiki1_1Shot1_4.DrawImage(Me.picMyshot1yg.Image, ch_Jiki1_1_Shot1_1_7Wt1_1_Px(ch_Jiki1_1_Shot1_1_7Wt1_1) + 7 - 6, ch_Jiki1_1_Shot1_1_7Wt1_1_Py(ch_Jiki1_1_Shot1_1_7Wt1_1) - 10, 16, 50)
                                chJiki1_1Shot1_4.DrawImage(Me.picMyshot1yg.Image, ch_Jiki1_1_Shot1_1_7Wt1_1_Px(ch_Jiki1_1_Shot1_1_7Wt1_1) + 9, ch_Jiki1_1_Shot1_1_7Wt1_1_Py(ch_Jiki1_1_Shot1_1_7Wt1_1) - 10 - 6, 12, 50)
                                ch_Jiki1_1_Shot1_1_7Wt1_1_Stf(ch_Jiki1_1_Shot1_1_7Wt1_1) = 2
                            End If
                        End If
                        chJiki1_1Shot1_4.Dispose()
                        rMatrix.Dispose()
                    End If
                    ' Block 4 is the only block in this method that draws four overlay pieces
                    ' instead of three.
                    If ch_Jiki1_1_Shot1_1_7Wt1_1_No = 4 Then
                        Dim chJiki1_1Shot1_8 As Drawing.Graphics
                        Dim rMatrix As New Drawing2D.Matrix
                        rMatrix.RotateAt(CSng((1.5707963267948966 + ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(ch_Jiki1_1_Shot1_1_7Wt1_1)) * 180 / 3.141592653589793), New Point(ch_Jiki1_1_Shot1_1_7Wt1_1_Px(ch_Jiki1_1_Shot1_1_7Wt1_1) + 15, ch_Jiki1_1_Shot1_1_7Wt1_1_Py(ch_Jiki1_1_Shot1_1_7Wt1_1) + 15))
                        chJiki1_1Shot1_8 = Drawing.Graphics.FromImage(CanvasWork)
                        chJiki1_1Shot1_8.Transform = rMatrix
                        chJiki1_1Shot1_8.DrawImage(Me.picJiki1_1Shot1_10.Image, ch_Jiki1_1_Shot1_1_7Wt1_1_Px(ch_Jiki1_1_Shot1_1_7Wt1_1), ch_Jiki1_1_Shot1_1_7Wt1_1_Py(ch_Jiki1_1_Shot1_1_7Wt1_1), 30, 30)
                        If m_Shot_Stf_On = 1 Then
                            If ch_Jiki1_1_Shot1_1_7Wt1_1_Stf(ch_Jiki1_1_Shot1_1_7Wt1_1) = 1 Then
                                ' Outer pair: 16 by 60 from Px + 18 and Px - 4, with centres at Px
                                ' + 26 and Px + 4, eleven pixels either side of Px + 15. Both span
                                ' Py - 10 to Py + 50.
                                chJiki1_1Shot1_8.DrawImage(Me.picMyshot1ygb.Image, ch_Jiki1_1_Shot1_1_7Wt1_1_Px(ch_Jiki1_1_Shot1_1_7Wt1_1) + 7 + 11, ch_Jiki1_1_Shot1_1_7Wt1_1_Py(ch_Jiki1_1_Shot1_1_7Wt1_1) - 10, 16, 60)
                                chJiki1_1Shot1_8.DrawImage(Me.picMyshot1ygb.Image, ch_Jiki1_1_Shot1_1_7Wt1_1_Px(ch_Jiki1_1_Shot1_1_7Wt1_1) + 7 - 11, ch_Jiki1_1_Shot1_1_7Wt1_1_Py(ch_Jiki1_1_Shot1_1_7Wt1_1) - 10, 16, 60)
                                ' Inner pair: 12 by 50 from Px + 14 and Px + 4, with centres at Px
                                ' + 20 and Px + 10, five pixels either side of the pivot x. Both
                                ' start 4 pixels higher, at Py - 14.
                                chJiki1_1Shot1_8.DrawImage(Me.picMyshot1ygb.Image, ch_Jiki1_1_Shot1_1_7Wt1_1_Px(ch_Jiki1_1_Shot1_1_7Wt1_1) + 9 + 5, ch_Jiki1_1_Shot1_1_7Wt1_1_Py(ch_Jiki1_1_Shot1_1_7Wt1_1) - 10 - 4, 12, 50)
                                chJiki1_1Shot1_8.DrawImage(Me.picMyshot1ygb.Image, ch_Jiki1_1_Shot1_1_7Wt1_1_Px(ch_Jiki1_1_Shot1_1_7Wt1_1) + 9 - 5, ch_Jiki1_1_Shot1_1_7Wt1_1_Py(ch_Jiki1_1_Shot1_1_7Wt1_1) - 10 - 4, 12, 50)
                                ' As in every block, Stf changes only after all overlay pieces
                                ' have been drawn.
                                ch_Jiki1_1_Shot1_1_7Wt1_1_Stf(ch_Jiki1_1_Shot1_1_7Wt1_1) = 2
                            End If
                        End If
                        chJiki1_1Shot1_8.Dispose()
                        rMatrix.Dispose()
                    End If
                End If
            Next
        End If

    End Sub
End Class
