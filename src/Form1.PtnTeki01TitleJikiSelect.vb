' Holds three Form1 routines driven by the shared tick counter m_GameTime and the stage value
' m_Back_No. Put_Ptn_Teki_No_01 is a spawn timetable. Each entry calls PutTeki1_1p only when
' m_GameTime equals its listed value, so an entry fires only if the caller reaches that exact
' tick. DisplayTitle and DisplayJikiSelect draw onto a caller-supplied bitmap whose drawing area
' is B270 by B480. For m_Back_No 1 to 8 the title covers ticks 0 to 100 and the selection screen
' starts at tick 101. Each drawing routine creates and disposes its own Graphics within one call,
' so no transform carries into the next frame.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System

Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	'**************************************************************************
	' Title     : 敵表示
	' ID        : Form1.Put_Ptn_Teki_No_01
	' Date      : 2003.03.01 00:00
	' Update    : 2003.03.01 00:00
	' Memo      :
	' Param     :
	' Return    :
	' ----------------------------------------------------------
	' Function  :
	'
	'**************************************************************************
	Public Sub Put_Ptn_Teki_No_01()
		
		'敵を生成する
		If m_Back_No >= 1 And m_Back_No <= 6 Then
			
			'宇宙船
			If m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No = 5 Then
				' Spaceship entries, issued only for m_Back_No 3 to 5. The x value (B270 - 30) / 2
				' puts the left edge 15 left of the middle of the B270 width.
				If m_GameTime = 230 Then PutTeki1_1p(166, (B270 - 30) / 2, -380, 0, 6)
				If m_GameTime = 280 Then PutTeki1_1p(167, (B270 - 30) / 2, -380, 0, 6)
				If m_GameTime = 330 Then PutTeki1_1p(168, (B270 - 30) / 2, -380, 0, 6)
			End If
			
			' Entries from here on apply to every stage from 1 to 6 unless an inner If narrows
			' them.
			If m_GameTime = 340 Then PutTeki1_1p(2, (B270 - 30) / 2, -350, 0, 4)
			' Each If is tested on its own, so two spawns sharing a tick are both issued. Here
			' indices 0 and 1 mirror each other 80 to either side of the centre value.
			If m_GameTime = 370 Then PutTeki1_1p(0, (B270 - 30) / 2 - 80, -350, 0, 4)
			If m_GameTime = 370 Then PutTeki1_1p(1, (B270 - 30) / 2 + 80, -350, 0, 4)
			If m_GameTime = 430 Then PutTeki1_1p(3, (B270 - 30) / 2 - 100, -350, 0, 4)
			If m_GameTime = 430 Then PutTeki1_1p(4, (B270 - 30) / 2 + 100, -350, 0, 4)
			If m_GameTime = 590 Then PutTeki1_1p(5, (B270 - 30) / 2 - 130, -350, 0, 4)
			If m_GameTime = 590 Then PutTeki1_1p(6, (B270 - 30) / 2 + 130, -350, 0, 4)
			
			' Indices 7 to 10 start at x -90, left of the 0..B270 width, 30 ticks apart. Indices
			' 11 to 14 below start at B270 + 60, right of it.
			If m_GameTime = 790 Then PutTeki1_1p(7, -90, 60, 0, 0)
			If m_GameTime = 820 Then PutTeki1_1p(8, -90, 60, 0, 0)
			If m_GameTime = 850 Then PutTeki1_1p(9, -90, 60, 0, 0)
			If m_GameTime = 880 Then PutTeki1_1p(10, -90, 60, 0, 0)
			
			If m_GameTime = 990 Then PutTeki1_1p(11, B270 + 60, 60, 0, 0)
			If m_GameTime = 1020 Then PutTeki1_1p(12, B270 + 60, 60, 0, 0)
			If m_GameTime = 1050 Then PutTeki1_1p(13, B270 + 60, 60, 0, 0)
			If m_GameTime = 1080 Then PutTeki1_1p(14, B270 + 60, 60, 0, 0)
			
			' Paired columns 68 either side of centre every 50 ticks from 1000 to 1200. The
			' left-side indices run from 126 and the right-side ones from 146.
			If m_GameTime = 1000 Then PutTeki1_1p(126, (B270 - 30) / 2 - 68, -330, 0, 3)
			If m_GameTime = 1000 Then PutTeki1_1p(146, (B270 - 30) / 2 + 68, -330, 0, 3)
			If m_GameTime = 1050 Then PutTeki1_1p(127, (B270 - 30) / 2 - 68, -330, 0, 3)
			If m_GameTime = 1050 Then PutTeki1_1p(147, (B270 - 30) / 2 + 68, -330, 0, 3)
			If m_GameTime = 1100 Then PutTeki1_1p(ch_Teki1_1_55_Bakuhatuen1_1_0_MAX, (B270 - 30) / 2 - 68, -330, 0, 3)
			If m_GameTime = 1100 Then PutTeki1_1p(148, (B270 - 30) / 2 + 68, -330, 0, 3)
			If m_GameTime = 1150 Then PutTeki1_1p(129, (B270 - 30) / 2 - 68, -330, 0, 3)
			If m_GameTime = 1150 Then PutTeki1_1p(149, (B270 - 30) / 2 + 68, -330, 0, 3)
			If m_GameTime = 1200 Then PutTeki1_1p(130, (B270 - 30) / 2 - 68, -330, 0, 3)
			If m_GameTime = 1200 Then PutTeki1_1p(150, (B270 - 30) / 2 + 68, -330, 0, 3)
			
			' The fourth and fifth arguments are 5 here, against 0, 3, 4 or 6 elsewhere. The three
			' entries are 200 ticks apart: at centre, then 160 left, then 160 right.
			If m_GameTime = 1350 Then PutTeki1_1p(15, (B270 - 30) / 2, -550, 5, 5)
			If m_GameTime = 1550 Then PutTeki1_1p(16, (B270 - 30) / 2 - 160, -550, 5, 5)
			If m_GameTime = 1750 Then PutTeki1_1p(17, (B270 - 30) / 2 + 160, -550, 5, 5)
			
			'宇宙船
			If m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No = 5 Then
				If m_GameTime = 1900 Then PutTeki1_1p(169, (B270 - 30) / 2, -380, 0, 6)
				If m_GameTime = 1940 Then PutTeki1_1p(170, (B270 - 30) / 2, -380, 0, 6)
				If m_GameTime = 1980 Then PutTeki1_1p(171, (B270 - 30) / 2, -380, 0, 6)
			End If
			
			' On odd stages the centre enemy 21 comes first at 1800, then pairs widening by 20
			' every 50 ticks while y goes from -330 to -380.
			If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then
				If m_GameTime = 1800 Then PutTeki1_1p(21, (B270 - 30) / 2 + 20, -330, 0, 4)
				If m_GameTime = 1850 Then PutTeki1_1p(22, (B270 - 30) / 2 - 60, -360, 0, 4)
				If m_GameTime = 1850 Then PutTeki1_1p(23, (B270 - 30) / 2 + 60, -360, 0, 4)
				If m_GameTime = 1900 Then PutTeki1_1p(24, (B270 - 30) / 2 - 80, -370, 0, 4)
				If m_GameTime = 1900 Then PutTeki1_1p(25, (B270 - 30) / 2 + 80, -370, 0, 4)
				If m_GameTime = 1950 Then PutTeki1_1p(26, (B270 - 30) / 2 - 100, -380, 0, 4)
				If m_GameTime = 1950 Then PutTeki1_1p(27, (B270 - 30) / 2 + 100, -380, 0, 4)
			End If
			
			' The even-stage version reverses the order. For stage 2, tick 1800 spawns 26 at
			' centre - 100 and 27 at centre + 100, and 21 comes last at 1950.
			If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
				If m_GameTime = 1800 Then PutTeki1_1p(26, (B270 - 30) / 2 - 100, -380, 0, 4)
				If m_GameTime = 1800 Then PutTeki1_1p(27, (B270 - 30) / 2 + 100, -380, 0, 4)
				If m_GameTime = 1850 Then PutTeki1_1p(24, (B270 - 30) / 2 - 80, -370, 0, 4)
				If m_GameTime = 1850 Then PutTeki1_1p(25, (B270 - 30) / 2 + 80, -370, 0, 4)
				If m_GameTime = 1900 Then PutTeki1_1p(22, (B270 - 30) / 2 - 60, -360, 0, 4)
				If m_GameTime = 1900 Then PutTeki1_1p(23, (B270 - 30) / 2 + 60, -360, 0, 4)
				If m_GameTime = 1950 Then PutTeki1_1p(21, (B270 - 30) / 2, -330, 0, 4)
			End If
			
			If m_GameTime = 2310 Then PutTeki1_1p(33, (B270 - 30) / 2, -210, 4, 4)
			
			If m_GameTime = 2390 Then
			End If
			
			If m_GameTime = 2392 Then
			End If
			
			' Reuses indices 7 to 14 from the 790 to 1080 wave, but only 20 ticks apart instead of
			' 30.
			If m_GameTime = 2400 Then PutTeki1_1p(7, -90, 60, 0, 0)
			If m_GameTime = 2420 Then PutTeki1_1p(8, -90, 60, 0, 0)
			If m_GameTime = 2440 Then PutTeki1_1p(9, -90, 60, 0, 0)
			If m_GameTime = 2460 Then PutTeki1_1p(10, -90, 60, 0, 0)
			
			If m_GameTime = 2480 Then PutTeki1_1p(11, B270 + 60, 60, 0, 0)
			If m_GameTime = 2500 Then PutTeki1_1p(12, B270 + 60, 60, 0, 0)
			If m_GameTime = 2520 Then PutTeki1_1p(13, B270 + 60, 60, 0, 0)
			If m_GameTime = 2540 Then PutTeki1_1p(14, B270 + 60, 60, 0, 0)
			
			' These entries are not in time order. That has no effect, since every test is an
			' exact equality checked on each call.
			If m_GameTime = 2000 Then PutTeki1_1p(136, (B270 - 30) / 2 - 68, -330, 0, 3)
			If m_GameTime = 2000 Then PutTeki1_1p(156, (B270 - 30) / 2 + 68, -330, 0, 3)
			If m_GameTime = 2050 Then PutTeki1_1p(137, (B270 - 30) / 2 - 68, -330, 0, 3)
			If m_GameTime = 2050 Then PutTeki1_1p(157, (B270 - 30) / 2 + 68, -330, 0, 3)
			If m_GameTime = 2100 Then PutTeki1_1p(138, (B270 - 30) / 2 - 68, -330, 0, 3)
			If m_GameTime = 2100 Then PutTeki1_1p(158, (B270 - 30) / 2 + 68, -330, 0, 3)
			If m_GameTime = 2150 Then PutTeki1_1p(139, (B270 - 30) / 2 - 68, -330, 0, 3)
			If m_GameTime = 2150 Then PutTeki1_1p(159, (B270 - 30) / 2 + 68, -330, 0, 3)
			If m_GameTime = 2200 Then PutTeki1_1p(140, (B270 - 30) / 2 - 68, -330, 0, 3)
			If m_GameTime = 2200 Then PutTeki1_1p(ch_Jiki1_1_Bakuhatuen1_1_0_MAX, (B270 - 30) / 2 + 68, -330, 0, 3)
			
			'隕石
			If m_GameTime = 2490 Then PutTeki1_1p(116, -191, 40, 0, 0)
			' Meteor pairs: left ones start at x -191 and right ones at B270 + 161, both at y 40.
			' A left and a right meteor share each tick: 2430, 2470, 2490, 2510 and 2550.
			If m_GameTime = 2490 Then PutTeki1_1p(121, B270 + 60 + 101, 40, 0, 0)
			If m_GameTime = 2430 Then PutTeki1_1p(117, -191, 40, 0, 0)
			If m_GameTime = 2430 Then PutTeki1_1p(122, B270 + 60 + 101, 40, 0, 0)
			If m_GameTime = 2470 Then PutTeki1_1p(118, -191, 40, 0, 0)
			If m_GameTime = 2470 Then PutTeki1_1p(123, B270 + 60 + 101, 40, 0, 0)
			If m_GameTime = 2510 Then PutTeki1_1p(119, -191, 40, 0, 0)
			If m_GameTime = 2510 Then PutTeki1_1p(124, B270 + 60 + 101, 40, 0, 0)
			If m_GameTime = 2550 Then PutTeki1_1p(120, -191, 40, 0, 0)
			If m_GameTime = 2550 Then PutTeki1_1p(125, B270 + 60 + 101, 40, 0, 0)
			
			' At 2650 a centre spawn (52) comes with a left/right pair (50, 51) placed at the
			' meteor start positions.
			If m_GameTime = 2650 Then PutTeki1_1p(52, (B270 - 30) / 2, -380, 4, 4)
			
			If m_GameTime = 2650 Then PutTeki1_1p(50, -191, 40, 0, 0)
			If m_GameTime = 2650 Then PutTeki1_1p(51, B270 + 60 + 101, 40, 0, 0)
			
			'宇宙船
			If m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No = 5 Then
				If m_GameTime = 2790 Then PutTeki1_1p(172, (B270 - 30) / 2, -380, 0, 6)
				If m_GameTime = 2820 Then PutTeki1_1p(173, (B270 - 30) / 2, -380, 0, 6)
				If m_GameTime = 2850 Then PutTeki1_1p(174, (B270 - 30) / 2, -380, 0, 6)
			End If
			
			' Per-stage layouts of indices 40 to 43 between 2750 and 2810. Stages 1 and 3 issue
			' three spawns, stages 2 and 6 issue four, and stages 4 and 5 use the same layout.
			If m_Back_No = 1 Then
				If m_GameTime = 2760 Then PutTeki1_1p(42, (B270 - 30) / 2, -350, 0, 4)
				If m_GameTime = 2810 Then PutTeki1_1p(40, (B270 - 30) / 2 - 130, -350, 0, 4)
				If m_GameTime = 2810 Then PutTeki1_1p(41, (B270 - 30) / 2 + 130, -350, 0, 4)
			End If
			
			If m_Back_No = 2 Then
				If m_GameTime = 2760 Then PutTeki1_1p(40, (B270 - 30) / 2 - 130, -350, 0, 4)
				If m_GameTime = 2760 Then PutTeki1_1p(41, (B270 - 30) / 2 + 130, -350, 0, 4)
				If m_GameTime = 2810 Then PutTeki1_1p(42, (B270 - 30) / 2 - 170, -350, 0, 4)
				If m_GameTime = 2810 Then PutTeki1_1p(43, (B270 - 30) / 2 + 170, -350, 0, 4)
			End If
			
			If m_Back_No = 3 Then
				If m_GameTime = 2760 Then PutTeki1_1p(42, (B270 - 30) / 2, -350, 0, 5)
				If m_GameTime = 2810 Then PutTeki1_1p(40, (B270 - 30) / 2 - 140, -450, 0, 5)
				If m_GameTime = 2810 Then PutTeki1_1p(41, (B270 - 30) / 2 + 140, -450, 0, 5)
			End If
			
			If m_Back_No = 4 Then
				If m_GameTime = 2750 Then PutTeki1_1p(42, (B270 - 30) / 2, -550, 0, 5)
				If m_GameTime = 2790 Then PutTeki1_1p(40, (B270 - 30) / 2 - 170, -550, 0, 5)
				If m_GameTime = 2790 Then PutTeki1_1p(41, (B270 - 30) / 2 + 170, -550, 0, 5)
			End If
			
			If m_Back_No = 5 Then
				If m_GameTime = 2750 Then PutTeki1_1p(42, (B270 - 30) / 2, -550, 0, 5)
				If m_GameTime = 2790 Then PutTeki1_1p(40, (B270 - 30) / 2 - 170, -550, 0, 5)
				If m_GameTime = 2790 Then PutTeki1_1p(41, (B270 - 30) / 2 + 170, -550, 0, 5)
			End If
			
			If m_Back_No = 6 Then
				If m_GameTime = 2760 Then PutTeki1_1p(40, (B270 - 30) / 2 - 130, -450, 0, 5)
				If m_GameTime = 2760 Then PutTeki1_1p(41, (B270 - 30) / 2 + 130, -450, 0, 5)
				If m_GameTime = 2810 Then PutTeki1_1p(42, (B270 - 30) / 2 - 170, -450, 0, 5)
				If m_GameTime = 2810 Then PutTeki1_1p(43, (B270 - 30) / 2 + 170, -450, 0, 5)
			End If
			
			' Index 54 at 2850 and index 55 at 3130 close the timetable for stages 1 to 6.
			If m_GameTime = 2850 Then PutTeki1_1p(54, (B270 - 30) / 2, -510, 4, 4)
			
			'敵の攻撃
			If m_GameTime = 3130 Then PutTeki1_1p(55, (B270 - 30) / 2, -510, 4, 4)
			
		End If
		
		' Stage 7 uses none of the timetable above. It only gets a four-enemy group at 1350 and
		' 1400, then index 54 at 1450.
		If m_Back_No = 7 Then
			If m_GameTime = 1350 Then PutTeki1_1p(40, (B270 - 30) / 2 - 130, -350, 0, 4)
			If m_GameTime = 1350 Then PutTeki1_1p(41, (B270 - 30) / 2 + 130, -350, 0, 4)
			If m_GameTime = 1400 Then PutTeki1_1p(42, (B270 - 30) / 2 - 170, -350, 0, 4)
			If m_GameTime = 1400 Then PutTeki1_1p(43, (B270 - 30) / 2 + 170, -350, 0, 4)
			If m_GameTime = 1450 Then PutTeki1_1p(54, (B270 - 30) / 2, -510, 4, 4)
		End If
		
		
	End Sub
	
	'**************************************************************************
	' Title     : タイトル表示関数
	' ID        : Form1.DisplayTitle
	' Date      : 2002.08.24 00:00
	' Update    : 2002.08.24 00:00
	' Memo      :
	' Param     :
	' Return    :
	' ----------------------------------------------------------
	' Function  :
	'
	'**************************************************************************
	Public Sub DisplayTitle(ByVal CanvasWork As Bitmap)
		
		' Each branch creates V from CanvasWork and disposes it before the branch ends. The
		' caller's bitmap is drawn on but never disposed here.
		Dim V As System.Drawing.Graphics
		
		' Even stages show picTitle01 with a positive rotation angle. Odd stages, handled further
		' down, show picTitle02 with the negated angle.
		If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
			
			If m_GameTime >= 0 And m_GameTime <= 100 Then
				
				V = Graphics.FromImage(CanvasWork)
				' Clears the whole area to black first, so everything outside the growing image
				' stays black.
				V.FillRectangle(Brushes.Black, 0, 0, B270, B480) '追加
				
				If m_Back_No >= 0 Then
					
					If m_GameTime >= 0 And m_GameTime <= 36 Then
						
						Dim Tensoubi3 As New System.Drawing.Drawing2D.Matrix
						' Zoom-in at tick t: the image is 15t by 20t, centred on the middle of the
						' area and turned 10t degrees about that point. At t = 18 it is 270 by
						' 360, turned 180 degrees, with its top-left at (B270/2 - 135, B480/2 -
						' 180). At t = 36 it completes a 360 degree turn at 540 by 720.
						Tensoubi3.RotateAt(10 * (m_GameTime - 0), New Point(B270 / 2, B480 / 2))
						V.Transform = Tensoubi3
						V.DrawImage(picTitle01.Image, CInt(B270 / 2 - 7.5 * (m_GameTime - 0)), CInt(B480 / 2 - 10 * (m_GameTime - 0)), 15 * (m_GameTime - 0), 20 * (m_GameTime - 0))
						
					End If
					
					' Ticks 37 to 100 hold the title still at the full area size.
					If m_GameTime >= 37 And m_GameTime <= 100 Then
						' No rotation is set on V in these ticks, so the title fills the canvas
						' unrotated.
						V.DrawImage(picTitle01.Image, 0, 0, B270, B480)
					End If
					
				End If
				V.Dispose()
				
			End If
			
		End If
		
		If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then
			
			If m_GameTime >= 0 And m_GameTime <= 100 Then
				
				V = Graphics.FromImage(CanvasWork)
				V.FillRectangle(Brushes.Black, 0, 0, B270, B480) '追加
				
				If m_Back_No >= 0 Then
					
					If m_GameTime >= 0 And m_GameTime <= 36 Then
						
						Dim Tensoubi3 As New System.Drawing.Drawing2D.Matrix
						' Same zoom as the even-stage branch, but the -10 factor turns the image
						' the opposite way.
						Tensoubi3.RotateAt(-10 * (m_GameTime - 0), New Point(B270 / 2, B480 / 2))
						V.Transform = Tensoubi3
						V.DrawImage(picTitle02.Image, CInt(B270 / 2 - 7.5 * (m_GameTime - 0)), CInt(B480 / 2 - 10 * (m_GameTime - 0)), 15 * (m_GameTime - 0), 20 * (m_GameTime - 0))
						
					End If
					
					If m_GameTime >= 37 And m_GameTime <= 100 Then
						V.DrawImage(picTitle02.Image, 0, 0, B270, B480)
					End If
					
				End If
				V.Dispose()
				
			End If
			
		End If
		
		' Stage value 0 has its own sequence covering ticks -400 to 700, so the counter starts
		' negative here.
		If m_Back_No = 0 Then
			
			If m_GameTime >= -400 And m_GameTime <= 700 Then
				
				V = Graphics.FromImage(CanvasWork)
				V.FillRectangle(Brushes.Black, 0, 0, B270, B480) '追加
				
				If m_Back_No = 0 Then
					
					' First zoom uses t' = m_GameTime + 400 (0 to 36) and pivots on the fixed
					' point (275, 360) instead of the area centre. At t' = 36 the width is
					' CInt(550.8) = 551, the left is CInt(-0.4) = 0, the top is 0 and the height
					' is 720.
					If m_GameTime >= -400 And m_GameTime <= -364 Then
						
						Dim Tensoubi3 As New System.Drawing.Drawing2D.Matrix
						Tensoubi3.RotateAt(10 * (m_GameTime + 400), New Point(275, 360))
						' The black fill is already on the bitmap, so the rotation can be set on a
						' fresh Graphics for the same bitmap without losing it.
						V.Dispose()
						V = Graphics.FromImage(CanvasWork)
						V.Transform = Tensoubi3
						V.DrawImage(picTitle00.Image, CInt(275 - 7.65 * (m_GameTime + 400)), CInt(360 - 10 * (m_GameTime + 400)), CInt(15.3 * (m_GameTime + 400)), 20 * (m_GameTime + 400))
						
					End If
					
					' Ticks -363 to -200 show picTitle00 unrotated at the full area size.
					If m_GameTime >= -363 And m_GameTime <= -200 Then
						V.DrawImage(picTitle00.Image, 0, 0, B270, B480)
					End If
					
					' Second zoom uses the same formulas with the offset m_GameTime +
					' ch_Teki1_1_Mem_MAX. Tick -200 also matches the range above, so the full logo
					' is drawn first and the rotated start image lands on top of it.
					If m_GameTime >= -200 And m_GameTime <= -164 Then
						
						Dim Tensoubi3 As New System.Drawing.Drawing2D.Matrix
						Tensoubi3.RotateAt(10 * (m_GameTime + ch_Teki1_1_Mem_MAX), New Point(275, 360))
						V.Dispose()
						V = Graphics.FromImage(CanvasWork)
						V.Transform = Tensoubi3
						V.DrawImage(picStartText1_0.Image, CInt(275 - 7.65 * (m_GameTime + ch_Teki1_1_Mem_MAX)), CInt(360 - 10 * (m_GameTime + ch_Teki1_1_Mem_MAX)), CInt(15.3 * (m_GameTime + ch_Teki1_1_Mem_MAX)), 20 * (m_GameTime + ch_Teki1_1_Mem_MAX))
						
					End If
					
					' Ticks -163 to 700 show picStartText1_0 unrotated at the full area size.
					If m_GameTime >= -163 And m_GameTime <= 700 Then
						V.DrawImage(picStartText1_0.Image, 0, 0, B270, B480)
					End If
					
					' Scrolling strip 400 wide and 2600 tall, its right edge 10 inside the area.
					' It is drawn over the start image and rises 5 per tick. At -143 its top is
					' 100 below the bottom edge, and at -43 its top is at B480 - 400.
					If m_GameTime >= -143 And m_GameTime <= 700 Then
						V.DrawImage(picStartText1_1.Image, B270 - 410, B480 + 100 - 5 * (m_GameTime + 143), 400, 2600)
					End If
					
				End If
				' Disposes whichever Graphics is current, which may be the one recreated inside a
				' zoom block.
				V.Dispose()
				
			End If
			
		End If
		
	End Sub
	
	'**************************************************************************
	' Title     : 自機を選択する
	' ID        : Form1.DisplayJikiSelect
	' Date      : 2004.02.22 00:00
	' Update    : 2004.02.22 00:00
	' Memo      :
	' Param     :
	' Return    :
	' ----------------------------------------------------------
	' Function  :
	'
	'**************************************************************************
	Public Sub DisplayJikiSelect(ByVal CanvasWork As Bitmap)
		
		Dim V As System.Drawing.Graphics
		
		' Covers ticks 101 up to ch_Teki1_1_Mem_MAX. It starts on the tick after the stage 1 to 8
		' title ends at 100.
		If m_GameTime >= 101 And m_GameTime <= ch_Teki1_1_Mem_MAX Then
			
			V = Graphics.FromImage(CanvasWork)
			
			' Draws one of three pictures chosen by m_Jiki_No. With any other value nothing is
			' drawn, and no fill is done, so the bitmap keeps what the caller passed in.
			If m_Jiki_No = 1 Then V.DrawImage(picJikiSelect01_01.Image, 0, 0, B270, B480)
			If m_Jiki_No = 2 Then V.DrawImage(picJikiSelect01_02.Image, 0, 0, B270, B480)
			If m_Jiki_No = 3 Then V.DrawImage(picJikiSelect01_03.Image, 0, 0, B270, B480)
			
			' Font and brush are created on every call and disposed before the method returns.
			Dim Font As New System.Drawing.Font("Geneva", 12, FontStyle.Bold)    'フォントの指定
			Dim Brush1 As New System.Drawing.SolidBrush(System.Drawing.Color.Yellow)
			' The text origin is the fixed point (330, 212), not derived from B270 or B480.
			Dim Point As New Point(330, 212)
			
			If m_GameTime >= 101 And m_GameTime <= 190 Then
				
				' Blinking: the text shows for ticks 101-120, 131-150 and 161-180 and is hidden
				' for 121-130, 151-160 and 181-190. That is 20 on and 10 off three times, and no
				' text appears after 190.
				If (m_GameTime >= 101 And m_GameTime <= 120) Or (m_GameTime >= 131 And m_GameTime <= 150) Or (m_GameTime >= 161 And m_GameTime <= 180) Then
					' Str puts a leading space before a positive number, so m_Back_No 1 draws " 1
					' STAGE START". Values outside 1 to 10 draw no text.
					If m_Back_No = 1 Then V.DrawString(Str(1) & " STAGE START", Font, Brush1, Point)
					If m_Back_No = 2 Then V.DrawString(Str(2) & " STAGE START", Font, Brush1, Point)
					If m_Back_No = 3 Then V.DrawString(Str(3) & " STAGE START", Font, Brush1, Point)
					If m_Back_No = 4 Then V.DrawString(Str(4) & " STAGE START", Font, Brush1, Point)
					If m_Back_No = 5 Then V.DrawString(Str(5) & " STAGE START", Font, Brush1, Point)
					If m_Back_No = 6 Then V.DrawString(Str(6) & " STAGE START", Font, Brush1, Point)
					If m_Back_No = 7 Then V.DrawString(Str(7) & " STAGE START", Font, Brush1, Point)
					If m_Back_No = 8 Then V.DrawString(Str(8) & " STAGE START", Font, Brush1, Point)
					If m_Back_No = 9 Then V.DrawString(Str(9) & " STAGE START", Font, Brush1, Point)
					If m_Back_No = 10 Then V.DrawString(Str(10) & " STAGE START", Font, Brush1, Point)
				End If
				
			End If
			
			' Releases the font, brush and Graphics together, since they are created anew on each
			' call.
			Font.Dispose()
			Brush1.Dispose()
			V.Dispose()
			
		End If
		
	End Sub
	
End Class
