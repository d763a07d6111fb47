' Draws enemy explosion sprites onto a bitmap supplied by the caller. It scans a two-dimensional
' slot grid, indexed first by enemy and then by explosion piece. A slot is drawn when its active
' flag is 1 and its bonbon flag is 0. The sprite is one cell from the top row of the picZbak5b
' sheet, scaled and centred on the slot's x and y. The piece index picks the size.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	Sub DisplayTekiBakuhatu(ByVal CanvasWork As Bitmap)
		
		Dim loop1 As Integer
		Dim loop2 As Integer
		
		' The Graphics draws into CanvasWork and is disposed at End Using; the bitmap stays with
		' the caller.
		Using g As Graphics = Graphics.FromImage(CanvasWork)
		For loop1 = 0 To ch_Teki1_1_MAX
			For loop2 = 0 To ch_Teki1_1_Bakuhatuen1_1_0_MAX
				If ch_Teki1_1_Bakuhatuen1_1_0_active(loop1, loop2) = 1 Then
					If ch_Teki1_1_Bakuhatuen1_1_0_bonbon(loop1, loop2) = 0 Then
						' Enemies 0 to 10 draw only pieces 0 to 31, so they never use the 60 or 80
						' pixel cells.
						If loop1 >= 0 And loop1 <= 10 Then
							If loop2 >= 0 And loop2 <= 15 Then
								' Source cells are 80x80 in a row; column 1 is shrunk to 20x20,
								' and subtracting half the size centres it, e.g. x=100 spans 90 to
								' 110.
								g.DrawImage(picZbak5b.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(loop1, loop2) - 10, ch_Teki1_1_Bakuhatuen1_1_0_y(loop1, loop2) - 10), New Size(20, 20)), New Rectangle(New Point(1 * 80, 0 * 80), New Size(80, 80)), GraphicsUnit.Pixel)
							End If
							If loop2 >= 16 And loop2 <= 31 Then
								g.DrawImage(picZbak5b.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(loop1, loop2) - 20, ch_Teki1_1_Bakuhatuen1_1_0_y(loop1, loop2) - 20), New Size(40, 40)), New Rectangle(New Point(2 * 80, 0 * 80), New Size(80, 80)), GraphicsUnit.Pixel)
							End If
						End If
						
						' From enemy 11 up, larger tiers are added: 60x60 from column 3 and 80x80
						' from column 5, centred the same way.
						If loop1 >= 11 And loop1 <= ch_Teki1_1_MAX Then
							If loop2 >= 0 And loop2 <= 15 Then
								g.DrawImage(picZbak5b.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(loop1, loop2) - 10, ch_Teki1_1_Bakuhatuen1_1_0_y(loop1, loop2) - 10), New Size(20, 20)), New Rectangle(New Point(1 * 80, 0 * 80), New Size(80, 80)), GraphicsUnit.Pixel)
							End If
							If loop2 >= 16 And loop2 <= 31 Then
								g.DrawImage(picZbak5b.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(loop1, loop2) - 20, ch_Teki1_1_Bakuhatuen1_1_0_y(loop1, loop2) - 20), New Size(40, 40)), New Rectangle(New Point(2 * 80, 0 * 80), New Size(80, 80)), GraphicsUnit.Pixel)
							End If
							If loop2 >= 32 And loop2 <= ch_Jiki1_1_Shot1_1_3Wt1_1_MAX Then
								g.DrawImage(picZbak5b.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(loop1, loop2) - 30, ch_Teki1_1_Bakuhatuen1_1_0_y(loop1, loop2) - 30), New Size(60, 60)), New Rectangle(New Point(3 * 80, 0 * 80), New Size(80, 80)), GraphicsUnit.Pixel)
							End If
							If loop2 >= 48 And loop2 <= ch_Teki1_1_Bakuhatuen1_1_0_MAX Then
								g.DrawImage(picZbak5b.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(loop1, loop2) - 40, ch_Teki1_1_Bakuhatuen1_1_0_y(loop1, loop2) - 40), New Size(80, 80)), New Rectangle(New Point(5 * 80, 0 * 80), New Size(80, 80)), GraphicsUnit.Pixel)
							End If
						End If
					End If
				End If
			Next 
		Next 
		End Using
	End Sub
End Class
