' Draws item sprites onto the supplied bitmap, one slot at a time across a grid of
' ch_Teki1_1_MAX+1 by 9 slots. For each active slot it advances a per-slot counter that drives a
' bobbing offset. It then draws a 32x32 base image plus the top and bottom halves of a second
' image, pushed apart by that offset. Odd background numbers 1–7 draw the sprite upright, even
' numbers 2–8 spin it with game time, and any other background number draws nothing.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	'404行追加=================================================================START
	'404行追加=================================================================END
	
    Public Sub DisplayItem(ByVal CanvasWork As Bitmap)
        Dim ii, jj As Integer
        Dim newMatrix As System.Drawing.Drawing2D.Matrix
        Dim g_object As Graphics

        ' Only the value 1 enables drawing; any other value skips every slot for this call.
        If m_Itemu_On <> 1 Then Exit Sub

        If m_GameTime < 201 Then Exit Sub '405行追加

        For ii = 0 To ch_Teki1_1_MAX

            For jj = 0 To 8

                ' A slot is drawn when either of its two activity flags is 1.
                If ch_Item1_1_Active(ii, jj) = 1 Or ch_Item1_1_Active2(ii, jj) = 1 Then
                    ' acnt steps 1..10 and acn moves by +2 on steps 1–5, then by −2 on steps 6–10.
                    ' Starting from acn 0, it reaches 10 after five calls and returns to 0 after
                    ' ten.
                    ch_Item1_1_acnt(ii, jj) = ch_Item1_1_acnt(ii, jj) + 1
                    If ch_Item1_1_acnt(ii, jj) >= 1 And ch_Item1_1_acnt(ii, jj) <= 5 Then ch_Item1_1_acn(ii, jj) = ch_Item1_1_acn(ii, jj) + 2
                    If ch_Item1_1_acnt(ii, jj) >= 6 And ch_Item1_1_acnt(ii, jj) <= 10 Then ch_Item1_1_acn(ii, jj) = ch_Item1_1_acn(ii, jj) - 2

                    ' Step 11 resets the counter without changing acn, so one full bob takes 11
                    ' calls.
                    If ch_Item1_1_acnt(ii, jj) >= 11 Then ch_Item1_1_acnt(ii, jj) = 0

                    If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then
                        newMatrix = New System.Drawing.Drawing2D.Matrix()
                        ' A zero angle leaves the transform as identity; the point x+16, y+16 is
                        ' the centre of the 32x32 sprite.
                        newMatrix.RotateAt(0, New Point(Me.ch_Item1_1_x(ii, jj) + 16, Me.ch_Item1_1_y(ii, jj) + 16))
                        g_object = Graphics.FromImage(CanvasWork)
                        g_object.Transform = newMatrix
                        g_object.DrawImage(Me.picItem1_0.Image, _
                                           New Rectangle(New Point(Me.ch_Item1_1_x(ii, jj), Me.ch_Item1_1_y(ii, jj)), New Size(32, 32)), _
                                           New Rectangle(New Point(0, 0), New Size(32, 32)), GraphicsUnit.Pixel)
                        ' The top half is drawn acn pixels higher and the bottom half (source y
                        ' 16) acn pixels lower, so the halves open and close as acn oscillates.
                        g_object.DrawImage(Me.picItem1_1.Image, _
                                           New Rectangle(New Point(Me.ch_Item1_1_x(ii, jj), Me.ch_Item1_1_y(ii, jj) - Me.ch_Item1_1_acn(ii, jj)), New Size(32, 16)), _
                                           New Rectangle(New Point(0, 0), New Size(32, 16)), GraphicsUnit.Pixel)
                        g_object.DrawImage(Me.picItem1_1.Image, _
                                           New Rectangle(New Point(Me.ch_Item1_1_x(ii, jj), Me.ch_Item1_1_y(ii, jj) + 16 + Me.ch_Item1_1_acn(ii, jj)), New Size(32, 16)), _
                                           New Rectangle(New Point(0, 16), New Size(32, 16)), GraphicsUnit.Pixel)
                        ' A new Graphics and Matrix are created for every slot, so both are
                        ' released here each time.
                        g_object.Dispose()
                        newMatrix.Dispose()
                    End If

                    If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
                        newMatrix = New System.Drawing.Drawing2D.Matrix()
                        ' The sprite turns 2 degrees per unit of game time about its centre. For
                        ' example, at game time 201 the angle is −402, which is the same as −42
                        ' degrees.
                        newMatrix.RotateAt(-2 * Me.m_GameTime, New Point(Me.ch_Item1_1_x(ii, jj) + 16, Me.ch_Item1_1_y(ii, jj) + 16))
                        g_object = Graphics.FromImage(CanvasWork)
                        g_object.Transform = newMatrix
                        g_object.DrawImage(Me.picItem1_0.Image, _
                                           New Rectangle(New Point(Me.ch_Item1_1_x(ii, jj), Me.ch_Item1_1_y(ii, jj)), New Size(32, 32)), _
                                           New Rectangle(New Point(0, 0), New Size(32, 32)), GraphicsUnit.Pixel)
                        g_object.DrawImage(Me.picItem1_1.Image, _
                                           New Rectangle(New Point(Me.ch_Item1_1_x(ii, jj), Me.ch_Item1_1_y(ii, jj) - Me.ch_Item1_1_acn(ii, jj)), New Size(32, 16)), _
                                           New Rectangle(New Point(0, 0), New Size(32, 16)), GraphicsUnit.Pixel)
                        g_object.DrawImage(Me.picItem1_1.Image, _
                                           New Rectangle(New Point(Me.ch_Item1_1_x(ii, jj), Me.ch_Item1_1_y(ii, jj) + 16 + Me.ch_Item1_1_acn(ii, jj)), New Size(32, 16)), _
                                           New Rectangle(New Point(0, 16), New Size(32, 16)), GraphicsUnit.Pixel)
                        g_object.Dispose()
                        newMatrix.Dispose()
                    End If

                End If

            Next jj

        Next ii

    End Sub
End Class
