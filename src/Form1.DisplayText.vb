Option Strict Off
Option Explicit On
Partial Public Class Form1
    Inherits Form

#Region "Basic Sub and Function"

    ''' <summary>
    ''' Draws every overlay for the current frame onto CanvasWork. What appears depends only on
    ''' m_GameTime, m_Back_No, m_Jiki_No, m_Gage_On and the counters read below. The only state this
    ''' method changes is the staff roll position: it is reset at frame 199 and moves 2 px up per
    ''' frame from 600 to 2500. Blocks run top to bottom, and each later draw lies over the earlier
    ''' ones, so moving a block changes which overlay ends up on top. The plain draws share one
    ''' Graphics, which nothing transforms; each rotated or zoomed draw opens its own in a With
    ''' block, so a transform set there never reaches the next draw.
    ''' </summary>
    Public Sub DisplayText(ByVal CanvasWork As Bitmap)
        ' g is the single Graphics shared by every plain draw, and it is released only at the very
        ' end of the method. Rotated and zoomed draws open a second Graphics on the same
        ' CanvasWork, but their pixels still land in the order the statements run. So a block
        ' lower in the method paints over any block above it, whichever Graphics each one used.
        ' Nothing sets a transform or clip on g, so every plain draw works in raw bitmap pixels.
        Dim g As Graphics = Graphics.FromImage(CanvasWork)

        '********** STAFF ROLL           ***********
        If m_Back_No = 7 Then
            ' Frame 199 puts the roll at its start: Px is 140 left of B270/2 and Py is 100 below
            ' B480. Each time the counter passes 199 on stage 7 the roll starts over. Dx and Dy
            ' are only zeroed; nothing in this method reads them.
            If m_GameTime = 199 Then
                ' Every entry's text starts at this x, while each entry's picture is drawn from x
                ' 0. Changing the 140 therefore slides the words across the pictures without
                ' moving the pictures; vertically both follow Py. Under Option Strict Off the
                ' Double result of B270 / 2 - 140 is converted implicitly to the field's type, so
                ' an odd B270 leaves a half that is rounded if that type holds whole numbers.
                ch_StaffRoll1_1_Px = B270 / 2 - 140
                ' Starting 100 below B480 lets the first entry rise into view from below. On frame
                ' f from 600 to 2500 the roll is drawn with Py = B480 + 100 - 2(f - 600), because
                ' the 2 px step comes after the draws. On frame 2500 that is B480 - 3700, so the
                ' last entry, at offset 2880, is drawn at y B480 - 820. The first entry begins to
                ' shake on the first frame where Py has dropped to 480 or below.
                ch_StaffRoll1_1_Py = B480 + 100
                ch_StaffRoll1_1_Dx = 0
                ch_StaffRoll1_1_Dy = 0
            End If
            ' The roll is drawn and moved only from frame 600 to 2500. Between 199 and 599 the
            ' start position set above is kept unchanged.
            If m_GameTime >= 600 And m_GameTime <= 2500 Then
                ' One Random serves every shake offset in this frame, and a new one is made on
                ' each call. So shaken positions are never stored and differ from frame to frame.
                ' While no entry is inside its shake band, rnd is created but never asked for a
                ' number.
                Dim rnd As System.Random = New System.Random

                ' The three player blocks for m_Jiki_No 1, 2 and 3 differ only in text color:
                ' yellow, orange-red and cyan. Any other m_Jiki_No draws no roll at all, but the
                ' position below still moves.
                If m_Jiki_No = 1 Then
                    ' If no font family named Geneva is installed, the Font constructor falls back
                    ' to the default sans-serif family. How far each line of text runs across its
                    ' 550 px picture can then differ from one machine to the next. The same holds
                    ' for every Geneva font in this method.
                    Dim Family As Font = New Font("Geneva", 14, FontStyle.Bold)
                    Dim Family2 As Font = New Font("Geneva", 15, FontStyle.Bold)
                    ' The brush carries only the colour, and it is the single thing that differs
                    ' between the three player blocks. Recolouring one player's roll therefore
                    ' means changing only its brush.
                    Dim Brsh As SolidBrush = New SolidBrush(Color.Yellow)
                    ' The twelve roll entries are stacked 240 px apart, at ch_StaffRoll1_1_Py plus
                    ' 0, 240, 480 and so on up to 2640. An entry shakes only while its own y lies
                    ' between 240 and 480. The test is written on Py, so entry k checks the range
                    ' 240 - 240k to 480 - 240k. Example: the second entry (offset 240) shakes
                    ' while Py is 0 to 240, which is while it is drawn at y 240 to 480. Both ends
                    ' of each range are included, so at a shared boundary value two neighbouring
                    ' entries shake in the same frame.
                    If ch_StaffRoll1_1_Py >= 240 And ch_StaffRoll1_1_Py <= 480 Then
                        ' rnd.Next(10) - rnd.Next(10) gives an offset from -9 to +9. Small offsets
                        ' are the most likely and 0 the most likely of all. The text and its
                        ' picture each draw fresh offsets in x and y, so they shake independently
                        ' of each other.
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + rnd.Next(10) - rnd.Next(10))
                        ' DrawString with a Point puts the top-left corner of the text's layout
                        ' box at dp, with no wrapping and no clip, so a shaken dp moves the whole
                        ' box. Text and picture take separate random offsets, so within one frame
                        ' they can drift apart by up to 18 px in each direction, for example +9
                        ' for the text and -9 for the picture.
                        g.DrawString("STAFF ROLL", Family, Brsh, dp)
                        ' The 550 by 240 source is drawn 1:1 from x 0, starting 120 px above the
                        ' text origin, so the text's top edge lies on the picture's vertical
                        ' middle. It is drawn after the text, so it lies over it.
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        ' Outside its band the entry needs no random numbers. The text sits
                        ' exactly at (Px, Py) and the picture exactly at (0, Py - 120), which is
                        ' how every entry looks before it reaches the 240 to 480 band and after it
                        ' leaves it.
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py)
                        g.DrawString("STAFF ROLL", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    ' The entry at offset 240 shakes while Py is 0 to 240. Example: at Py = 100 it
                    ' is drawn at y 340 and shakes, while the title entry, at y 100, lies outside
                    ' 240 to 480 and stays still.
                    If ch_StaffRoll1_1_Py >= 0 And ch_StaffRoll1_1_Py <= 240 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 240 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("Programing   T. Norsatix", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 240 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 240)
                        g.DrawString("Programing   T. Norsatix", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 240 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    ' Offset 480 gives the range -240 to 0. Example: at Py = -100 this entry sits
                    ' at y 380 and shakes, while the entry before it is at y 140 and holds still.
                    If ch_StaffRoll1_1_Py >= -240 And ch_StaffRoll1_1_Py <= 0 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 480 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("CG   Weltevik Norsatix", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 480 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 480)
                        g.DrawString("CG   Weltevik Norsatix", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 480 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    ' Offset 720, range -480 to -240. At Py = -300 this entry is drawn at y 420
                    ' and shakes, and its picture's top edge is then at y 300.
                    If ch_StaffRoll1_1_Py >= -480 And ch_StaffRoll1_1_Py <= -240 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 720 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("BGM  Weltevika Mute", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 720 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 720)
                        g.DrawString("BGM  Weltevika Mute", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 720 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    ' Offset 960, range -720 to -480. Example: Py = -600 puts this entry at y 360,
                    ' the middle of the 240 to 480 band, well inside the shake range.
                    If ch_StaffRoll1_1_Py >= -720 And ch_StaffRoll1_1_Py <= -480 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 960 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("Produce  Welteviknn Ray", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 960 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 960)
                        g.DrawString("Produce  Welteviknn Ray", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 960 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    ' Offset 1200, range -960 to -720. At Py = -720 this entry, at y 480, and the
                    ' entry at offset 960, at y 240, both pass their tests, so two neighbours
                    ' shake in that one frame.
                    If ch_StaffRoll1_1_Py >= -960 And ch_StaffRoll1_1_Py <= -720 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 1200 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("Text  Zalnetor", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 1200 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1200)
                        g.DrawString("Text  Zalnetor", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 1200 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    ' Offset 1440, range -1200 to -960. Py falls 2 per frame, so an entry whose Py
                    ' values are even meets both ends of its 240-wide band and shakes for 121
                    ' frames. With odd values it shakes for 120.
                    If ch_StaffRoll1_1_Py >= -1200 And ch_StaffRoll1_1_Py <= -960 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 1440 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("Test Play   Layer Ray", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 1440 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1440)
                        g.DrawString("Test Play   Layer Ray", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 1440 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    ' Offset 1680, range -1440 to -1200. Example: Py = -1300 puts this entry at y
                    ' 380 and its picture from y 260 to 500.
                    If ch_StaffRoll1_1_Py >= -1440 And ch_StaffRoll1_1_Py <= -1200 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 1680 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("Hp  FENNEFEN GAME WORLD", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 1680 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1680)
                        g.DrawString("Hp  FENNEFEN GAME WORLD", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 1680 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    ' Offset 1920, range -1680 to -1440. Counting from the start value set on
                    ' frame 199, Py first reaches -1440 on frame 600 + (B480 + 1540) / 2.
                    If ch_StaffRoll1_1_Py >= -1680 And ch_StaffRoll1_1_Py <= -1440 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 1920 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("Hp  FENNEFEN STG COM", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 1920 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1920)
                        g.DrawString("Hp  FENNEFEN STG COM", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 1920 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    ' Offset 2160, range -1920 to -1680. At Py = -1800 this entry is at y 360,
                    ' while the title entry, 2160 px above it, is far off the top at y -1800.
                    If ch_StaffRoll1_1_Py >= -1920 And ch_StaffRoll1_1_Py <= -1680 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 2160 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("Hp  ONLINE LAYER RAY RHYTHM", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 2160 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 2160)
                        g.DrawString("Hp  ONLINE LAYER RAY RHYTHM", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 2160 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    ' Offset 2400, range -2160 to -1920. At Py = -2000 this entry is drawn at y
                    ' 400 and shakes.
                    If ch_StaffRoll1_1_Py >= -2160 And ch_StaffRoll1_1_Py <= -1920 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 2400 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("Blog  FENNEFEN BLOG", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 2400 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 2400)
                        g.DrawString("Blog  FENNEFEN BLOG", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 2400 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    ' Offset 2640, range -2400 to -2160. Example: Py = -2300 draws this entry at y
                    ' 340, with its picture spanning y 220 to 460.
                    If ch_StaffRoll1_1_Py >= -2400 And ch_StaffRoll1_1_Py <= -2160 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 2640 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("Ci-en  FENNEFEN", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 2640 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 2640)
                        g.DrawString("Ci-en  FENNEFEN", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 2640 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    ' The last of the thirteen entries, offset 2880, range -2640 to -2400. Py can
                    ' reach this band by frame 2500 only if B480 - 3700 is at most -2400, which
                    ' means B480 at most 1300. With a larger B480 the roll stops moving before
                    ' this entry ever shakes.
                    If ch_StaffRoll1_1_Py >= -2640 And ch_StaffRoll1_1_Py <= -2400 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 2880 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("(c)2022  FENNEFEN", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 2880 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 2880)
                        g.DrawString("(c)2022  FENNEFEN", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 2880 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If
                End If
                ' This is a separate If, not ElseIf. Nothing in these blocks assigns m_Jiki_No, so
                ' at most one of the three player blocks draws in any frame.
                If m_Jiki_No = 2 Then
                    Dim Family As Font = New Font("Geneva", 14, FontStyle.Bold)
                    Dim Family2 As Font = New Font("Geneva", 15, FontStyle.Bold)
                    Dim Brsh As SolidBrush = New SolidBrush(Color.OrangeRed)
                    ' This block has the same thirteen entries, offsets and shake bands as the
                    ' yellow block. Any change to an entry's text or spacing has to be copied into
                    ' all three player blocks to keep them alike.
                    If ch_StaffRoll1_1_Py >= 240 And ch_StaffRoll1_1_Py <= 480 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("STAFF ROLL", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py)
                        g.DrawString("STAFF ROLL", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    If ch_StaffRoll1_1_Py >= 0 And ch_StaffRoll1_1_Py <= 240 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 240 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("Programing   T. Norsatix", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 240 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 240)
                        g.DrawString("Programing   T. Norsatix", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 240 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    If ch_StaffRoll1_1_Py >= -240 And ch_StaffRoll1_1_Py <= 0 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 480 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("CG   Weltevik Norsatix", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 480 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 480)
                        g.DrawString("CG   Weltevik Norsatix", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 480 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    If ch_StaffRoll1_1_Py >= -480 And ch_StaffRoll1_1_Py <= -240 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 720 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("BGM  Weltevika Mute", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 720 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 720)
                        g.DrawString("BGM  Weltevika Mute", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 720 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    If ch_StaffRoll1_1_Py >= -720 And ch_StaffRoll1_1_Py <= -480 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 960 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("Produce  Welteviknn Ray", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 960 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 960)
                        g.DrawString("Produce  Welteviknn Ray", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 960 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    If ch_StaffRoll1_1_Py >= -960 And ch_StaffRoll1_1_Py <= -720 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 1200 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("Text  Zalnetor", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 1200 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1200)
                        g.DrawString("Text  Zalnetor", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 1200 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    If ch_StaffRoll1_1_Py >= -1200 And ch_StaffRoll1_1_Py <= -960 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 1440 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("Test Play   Layer Ray", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 1440 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1440)
                        g.DrawString("Test Play   Layer Ray", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 1440 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    If ch_StaffRoll1_1_Py >= -1440 And ch_StaffRoll1_1_Py <= -1200 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 1680 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("Hp  FENNEFEN GAME WORLD", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 1680 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1680)
                        g.DrawString("Hp  FENNEFEN GAME WORLD", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 1680 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    If ch_StaffRoll1_1_Py >= -1680 And ch_StaffRoll1_1_Py <= -1440 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 1920 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("Hp  FENNEFEN STG COM", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 1920 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1920)
                        g.DrawString("Hp  FENNEFEN STG COM", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 1920 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    If ch_StaffRoll1_1_Py >= -1920 And ch_StaffRoll1_1_Py <= -1680 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 2160 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("Hp  ONLINE LAYER RAY RHYTHM", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 2160 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 2160)
                        g.DrawString("Hp  ONLINE LAYER RAY RHYTHM", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 2160 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    If ch_StaffRoll1_1_Py >= -2160 And ch_StaffRoll1_1_Py <= -1920 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 2400 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("Blog  FENNEFEN BLOG", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 2400 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 2400)
                        g.DrawString("Blog  FENNEFEN BLOG", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 2400 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    If ch_StaffRoll1_1_Py >= -2400 And ch_StaffRoll1_1_Py <= -2160 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 2640 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("Ci-en  FENNEFEN", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 2640 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 2640)
                        g.DrawString("Ci-en  FENNEFEN", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 2640 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    If ch_StaffRoll1_1_Py >= -2640 And ch_StaffRoll1_1_Py <= -2400 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 2880 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("(c)2022  FENNEFEN", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 2880 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 2880)
                        g.DrawString("(c)2022  FENNEFEN", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 2880 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If
                End If
                If m_Jiki_No = 3 Then
                    Dim Family As Font = New Font("Geneva", 14, FontStyle.Bold)
                    Dim Family2 As Font = New Font("Geneva", 15, FontStyle.Bold)
                    Dim Brsh As SolidBrush = New SolidBrush(Color.Cyan)
                    If ch_StaffRoll1_1_Py >= 240 And ch_StaffRoll1_1_Py <= 480 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("STAFF ROLL", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py)
                        g.DrawString("STAFF ROLL", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    If ch_StaffRoll1_1_Py >= 0 And ch_StaffRoll1_1_Py <= 240 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 240 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("Programing   T. Norsatix", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 240 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 240)
                        g.DrawString("Programing   T. Norsatix", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 240 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    If ch_StaffRoll1_1_Py >= -240 And ch_StaffRoll1_1_Py <= 0 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 480 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("CG   Weltevik Norsatix", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 480 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 480)
                        g.DrawString("CG   Weltevik Norsatix", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 480 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    If ch_StaffRoll1_1_Py >= -480 And ch_StaffRoll1_1_Py <= -240 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 720 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("BGM  Weltevika Mute", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 720 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 720)
                        g.DrawString("BGM  Weltevika Mute", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 720 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    If ch_StaffRoll1_1_Py >= -720 And ch_StaffRoll1_1_Py <= -480 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 960 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("Produce  Welteviknn Ray", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 960 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 960)
                        g.DrawString("Produce  Welteviknn Ray", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 960 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    If ch_StaffRoll1_1_Py >= -960 And ch_StaffRoll1_1_Py <= -720 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 1200 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("Text  Zalnetor", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 1200 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1200)
                        g.DrawString("Text  Zalnetor", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 1200 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    If ch_StaffRoll1_1_Py >= -1200 And ch_StaffRoll1_1_Py <= -960 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 1440 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("Test Play   Layer Ray", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 1440 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1440)
                        g.DrawString("Test Play   Layer Ray", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 1440 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    If ch_StaffRoll1_1_Py >= -1440 And ch_StaffRoll1_1_Py <= -1200 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 1680 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("Hp  FENNEFEN GAME WORLD", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 1680 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1680)
                        g.DrawString("Hp  FENNEFEN GAME WORLD", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 1680 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    If ch_StaffRoll1_1_Py >= -1680 And ch_StaffRoll1_1_Py <= -1440 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 1920 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("Hp  FENNEFEN STG COM", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 1920 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1920)
                        g.DrawString("Hp  FENNEFEN STG COM", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 1920 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    If ch_StaffRoll1_1_Py >= -1920 And ch_StaffRoll1_1_Py <= -1680 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 2160 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("Hp  ONLINE LAYER RAY RHYTHM", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 2160 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 2160)
                        g.DrawString("Hp  ONLINE LAYER RAY RHYTHM", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 2160 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    If ch_StaffRoll1_1_Py >= -2160 And ch_StaffRoll1_1_Py <= -1920 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 2400 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("Blog  FENNEFEN BLOG", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 2400 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 2400)
                        g.DrawString("Blog  FENNEFEN BLOG", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 2400 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    If ch_StaffRoll1_1_Py >= -2400 And ch_StaffRoll1_1_Py <= -2160 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 2640 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("Ci-en  FENNEFEN", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 2640 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 2640)
                        g.DrawString("Ci-en  FENNEFEN", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 2640 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If

                    If ch_StaffRoll1_1_Py >= -2640 And ch_StaffRoll1_1_Py <= -2400 Then
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px + rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 2880 + rnd.Next(10) - rnd.Next(10))
                        g.DrawString("(c)2022  FENNEFEN", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(rnd.Next(10) - rnd.Next(10), ch_StaffRoll1_1_Py + 2880 - (120) + rnd.Next(10) - rnd.Next(10)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    Else
                        Dim dp As Point = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 2880)
                        g.DrawString("(c)2022  FENNEFEN", Family, Brsh, dp)
                        g.DrawImage(picStaff1_1.Image, New Rectangle(New Point(0, ch_StaffRoll1_1_Py + 2880 - (120)), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                    End If
                End If

                ch_StaffRoll1_1_Px += 0
                ' This runs for every m_Jiki_No while the roll is active: 2 px up per frame, 3802
                ' px over the 1901 frames from 600 to 2500. Px stays fixed throughout.
                ch_StaffRoll1_1_Py += -2
            End If
        End If

        ' The HUD has no m_Back_No test, so it draws on every stage. On stage 7 it lies over the
        ' staff roll because it comes later. There is no upper frame limit either: it stays on for
        ' every frame past 200 while m_Gage_On is 1.
        If m_GameTime >= 201 Then
            ' The gauges show only after frame 200 and only while m_Gage_On is 1.
            If m_Gage_On = 1 Then
                '********** BomBon Cnt            ************
                Dim P_Jiki = New Pen(Color.Cyan, 2)
                ' Both rings share the center (70, 80): 15 + 110/2 and 20 + 100/2 across, 25 + 55
                ' and 30 + 50 down. The needle below starts from that same point.
                g.DrawEllipse(P_Jiki, 15, 25, 110, 110)
                ' The inner ring sits 5 px inside the outer one all round, radius 50 against 55,
                ' and both use the same 2 px pen.
                g.DrawEllipse(P_Jiki, 20, 30, 100, 100)
                ' The needle angle starts at 270 degrees. With screen y growing downward, that
                ' points straight up from the dial center (70, 80). It then turns 18 degrees
                ' clockwise per count of ch_Jiki1_1_BonBon_Cnt, so 20 counts make one full turn.
                ' Example: a count of 5 gives 270 + 90 = 360 degrees, putting the tip at (120,
                ' 80), pointing right. The length 50 equals the inner ring's radius, so the tip
                ' touches that ring.
                g.DrawLine(P_Jiki, 70, 80, CSng(70 + 50 * Math.Cos((180 + 90) * Math.PI / 180 + 18 * ch_Jiki1_1_BonBon_Cnt * Math.PI / 180)), CSng(80 + 50 * Math.Sin((180 + 90) * Math.PI / 180 + 18 * ch_Jiki1_1_BonBon_Cnt * Math.PI / 180)))
                ' The label's origin (130, 50) shares its x with the start of both life bars below
                ' it.
                Dim Family As Font = New Font("Geneva", 12, FontStyle.Bold)
                Dim Brsh As SolidBrush = New SolidBrush(Color.Cyan)
                Dim dp As Point = New Point(130, 50)
                g.DrawString("JIKI LIFE", Family, Brsh, dp)
                ' With the default flat line caps, a line ends exactly at its end points. This 16
                ' px pen, centred on y 80, therefore paints a band from x 130 to 250 and from y 72
                ' to 88.
                Dim P0 = New Pen(Color.Blue, 16)
                ' The blue track is drawn first at full length, so the cyan bar drawn over it
                ' shows how much is left.
                g.DrawLine(P0, 130, 80, 130 + 120, 80)
                ' Same width and y as the blue track, so the cyan covers the blue exactly over its
                ' own length and leaves the rest of the track showing.
                Dim P2 = New Pen(Color.Cyan, 16)
                ' The cyan bar loses 1.5 px per count from the right end of the 120 px track,
                ' which runs from 130 to 250. Example: a count of 20 ends it at 220, leaving 90
                ' px. At 80 the bar has zero length, and above 80 its end lies left of its start.
                g.DrawLine(P2, 130, 80, CSng(250 - 1.5 * ch_Jiki1_1_BonBon_Cnt), 80)

                'Jiki Bullet
                If ch_Jiki1_1_Py + 60 <= B480 - 70 Then
                    ' The whole bottom panel row is skipped once ch_Jiki1_1_Py + 60 passes B480 -
                    ' 70, the y of the panel labels. Example: if B480 were 600, the panels would
                    ' show only while ch_Jiki1_1_Py is at most 470.
                    Dim Family1_3 As Font = New Font("Geneva", 10, FontStyle.Bold)
                    Dim Brsh1_3 As SolidBrush = New SolidBrush(Color.Yellow)
                    ' Labels sit at B480 - 70, and each 16 px bar is centred on B480 - 40,
                    ' covering B480 - 48 to B480 - 32. A label's top is thus 30 px above its bar's
                    ' centre line.
                    Dim dp1_3 As Point = New Point(19, B480 - 70)
                    ' Str puts a leading space before a non-negative number, so the label reads
                    ' "SHOT :  12" with two spaces before the digits.
                    g.DrawString("SHOT : " + Str(ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St), Family1_3, Brsh1_3, dp1_3)
                    ' The red track runs from x 19 to 175, 156 px long.
                    Dim P1_3_0 = New Pen(Color.Red, 16)
                    g.DrawLine(P1_3_0, 19, B480 - 40, 19 + 156, B480 - 40)
                    ' The yellow line uses the same y and width as the red track and is drawn
                    ' after it, so it covers the red from x 19 up to 19 + 5 times the value. A
                    ' negative value makes the yellow run left of x 19.
                    Dim P1_3_2 = New Pen(Color.Yellow, 16)
                    ' The fill is 5 px per unit on a 156 px red track, so 31 units give 155 px.
                    ' Larger values run past the track's right end.
                    g.DrawLine(P1_3_2, 19, B480 - 40, 19 + 5 * (ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St), B480 - 40)

                    ' The three panels start at x 19, 189 and 339. The second begins 14 px past
                    ' the first track's end at 175, and the third 30 px past the second track's
                    ' end at 309.
                    Dim Family2_3 As Font = New Font("Geneva", 10, FontStyle.Bold)
                    Dim Brsh2_3 As SolidBrush = New SolidBrush(Color.Yellow)
                    Dim dp2_3 As Point = New Point(189, B480 - 70)
                    ' The label shows the same count that turns the dial needle above.
                    g.DrawString("BladeCircle : " + Str(ch_Jiki1_1_BonBon_Cnt), Family2_3, Brsh2_3, dp2_3)
                    ' The magenta track runs from 189 to 309, so at 12 px per count the yellow
                    ' covers it fully at 10 counts.
                    Dim P2_3_0 = New Pen(Color.Magenta, 16)
                    g.DrawLine(P2_3_0, 189, B480 - 40, 189 + 120, B480 - 40)
                    Dim P2_3_2 = New Pen(Color.Yellow, 16)
                    ' The yellow fill rises 12 px per count for counts 0 to 10 and falls back for
                    ' 11 to 20. Counts 10 and 11 both give the full 120 px, to x 309, and count 20
                    ' gives 12 px. Counts outside 0 to 20 leave only the magenta track visible.
                    If ch_Jiki1_1_BonBon_Cnt >= 0 And ch_Jiki1_1_BonBon_Cnt <= 10 Then
                        ' Example: a count of 4 ends the yellow at 189 + 48 = 237.
                        g.DrawLine(P2_3_2, 189, B480 - 40, 189 + 12 * ch_Jiki1_1_BonBon_Cnt, B480 - 40)
                    End If
                    ' The two ranges do not overlap, so each whole count from 0 to 20 gets exactly
                    ' one of the two fills.
                    If ch_Jiki1_1_BonBon_Cnt >= 11 And ch_Jiki1_1_BonBon_Cnt <= 20 Then
                        ' Example: a count of 15 ends the yellow at 309 - 48 = 261, which leaves
                        ' it 72 px long.
                        g.DrawLine(P2_3_2, 189, B480 - 40, 309 - 12 * (ch_Jiki1_1_BonBon_Cnt - 11), B480 - 40)
                    End If

                    ' The T_LASER label prints ch_Jiki1_1_BonBon_Cnt, the same number as the
                    ' BladeCircle label beside it.
                    Dim Family3_3 As Font = New Font("Geneva", 10, FontStyle.Bold)
                    Dim Brsh3_3 As SolidBrush = New SolidBrush(Color.Yellow)
                    Dim dp3_3 As Point = New Point(339, B480 - 70)
                    g.DrawString("T_LASER : " + Str(ch_Jiki1_1_BonBon_Cnt), Family3_3, Brsh3_3, dp3_3)
                    ' The blue track runs from 339 to 459, the same 120 px as the magenta one.
                    Dim P3_3_0 = New Pen(Color.Blue, 16)
                    g.DrawLine(P3_3_0, 339, B480 - 40, 339 + 120, B480 - 40)
                    Dim P3_3_2 = New Pen(Color.Yellow, 16)

                    Dim Cnt As Integer
                    For Cnt = 0 To 55
                    Next

                End If

                ' The label shares y 50 with the JIKI LIFE label, and its bars share y 80 with the
                ' life bar. Both gauges therefore sit on one row: the player's measured from the
                ' left edge, this one from B270.
                Dim Family0_0_0 As Font = New Font("Geneva", 12, FontStyle.Bold)
                Dim Brsh0_0_0 As SolidBrush = New SolidBrush(Color.Yellow)
                Dim dp0_0_0 As Point = New Point(B270 - 211, 50)
                ' At full length a magenta bar ends at B270 - 211 + 180 = B270 - 31. The red
                ' track's right end meets that point only when ch_Teki1_1_Mem_MAX is 190.
                Dim P0_0_0 = New Pen(Color.Red, 24)
                ' The red track starts 10 px left of the magenta bars below (B270 - 221 against
                ' B270 - 211). Its length is ch_Teki1_1_Mem_MAX px.
                g.DrawLine(P0_0_0, B270 - 10 - 211, 80, B270 - 10 - 211 + ch_Teki1_1_Mem_MAX, 80)

                ' The magenta pen is 16 px wide against the red track's 24 px, and both are
                ' centred on y 80. So the red shows as a 4 px border above and below each bar, at
                ' y 68 to 72 and 88 to 92.
                Dim P2_0_0 = New Pen(Color.Magenta, 16)
                Dim Tee As Integer
                ' The index runs 0 To ch_Teki1_1_MAX inclusive, so ch_Teki1_1_BonBon_Cnt needs at
                ' least ch_Teki1_1_MAX + 1 entries. Every entry's bar uses the same position, so
                ' the bars overlap and the longest one is what shows. The label is redrawn at the
                ' same spot on each pass.
                For Tee = 0 To ch_Teki1_1_MAX
                    ' If ch_Teki1_1_MAX is negative, the For loop runs zero times and neither the
                    ' BAKUHATU label nor any bar is drawn.
                    g.DrawString("BAKUHATU", Family0_0_0, Brsh0_0_0, dp0_0_0)
                    ' An entry whose count is outside 0 to 20 adds no bar.
                    If ch_Teki1_1_BonBon_Cnt(Tee) >= 0 And ch_Teki1_1_BonBon_Cnt(Tee) <= 10 Then
                        ' 18 px per count, reaching 180 at count 10. Counts 11 to 20 fall from 180
                        ' back to 18. Example: a count of 15 gives 180 - 18 * 4 = 108 px.
                        g.DrawLine(P2_0_0, B270 - 211, 80, B270 - 211 + 18 * ch_Teki1_1_BonBon_Cnt(Tee), 80)
                    End If
                    ' Count 11 restarts at the full 180 px, the same length as count 10, so the
                    ' bar stays full for two counts before it drains.
                    If ch_Teki1_1_BonBon_Cnt(Tee) >= 11 And ch_Teki1_1_BonBon_Cnt(Tee) <= 20 Then
                        g.DrawLine(P2_0_0, B270 - 211, 80, B270 - 211 + 180 - 18 * (ch_Teki1_1_BonBon_Cnt(Tee) - 11), 80)
                    End If
                Next
            End If
        End If

        ' Start banner schedule, for every stage: grow 210-229, hold 230-269, spin 270-370, hold
        ' 371-410, shrink 411-430. The ranges do not overlap, so at most one of these five draws
        ' runs in any frame. The warning and clear banners below use the same frame layout, offset
        ' by 2000 and 3600 frames.
        If 210 <= m_GameTime And m_GameTime <= 229 Then
            ' Grow phase with t = m_GameTime - 210. The size is 27.5t by 12t, and the corner backs
            ' off by half of that (13.75t, 6t). Since (B270 - 550)/2 + 275 equals B270/2, the
            ' banner stays centered on (B270/2, B480/2), the same point it holds and spins around
            ' later. At t = 19 it is 522.5 by 228. The full 550 by 240 first appears in the hold
            ' from frame 230. With Option Strict Off, these Double results become Integer
            ' implicitly, rounded to the nearest whole number with halves going to the even one,
            ' so 13.75 * 2 = 27.5 becomes 28.
            g.DrawImage(picStart1_1.Image, New Rectangle(New Point((B270 - 550) / 2 + 275 - (550 / 40) * (m_GameTime - 210), (B480 - 240) / 2 + 120 - (240 / 40) * (m_GameTime - 210)), New Size((550 / 20) * (m_GameTime - 210), (240 / 20) * (m_GameTime - 210))), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
        End If
        ' Hold between grow and spin, on the full-size rectangle centred on (B270/2, B480/2). If
        ' B270 - 550 or B480 - 240 is odd, the implicit conversion of the halved value rounds to
        ' the even integer, so the banner can sit half a pixel off centre.
        If 230 <= m_GameTime And m_GameTime <= 269 Then
            g.DrawImage(picStart1_1.Image, New Rectangle(New Point((B270 - 550) / 2, (B480 - 240) / 2), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
        End If
        ' The spin covers frames 270 to 370. The holds on either side draw the same banner
        ' unrotated.
        If 270 <= m_GameTime And m_GameTime <= 370 Then
            ' A new Matrix starts as the identity, so RotateAt gives only this frame's angle; the
            ' angle never builds up from earlier frames.
            Dim mat As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix
            ' 3.6 degrees per frame over the 101 frames from 270 to 370 sweeps 0 to 360 degrees.
            ' The last rotated frame therefore looks like the unrotated hold that follows. The
            ' pivot (B270/2, B480/2) is the banner's own center, so it spins in place.
            mat.RotateAt(3.6 * (m_GameTime - 270), New Point(B270 / 2, B480 / 2))
            With Graphics.FromImage(CanvasWork)
                ' The rotation must be set on the same Graphics that does the draw.
                ' Graphics.FromImage returns a new object with an identity transform on every
                ' call. So this rotation affects only the banner drawn inside this With block, and
                ' every later draw in the method starts unrotated.
                .Transform = mat
                ' While turning, the banner's corners stay about 300 px from the pivot, since 275
                ' squared plus 120 squared is about 300 squared. Any part of the banner that
                ' swings outside the bitmap is not drawn.
                .DrawImage(picStart1_1.Image, New Rectangle(New Point((B270 - 550) / 2, (B480 - 240) / 2), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                ' Disposing releases only this second Graphics. What it drew stays on CanvasWork,
                ' and g remains open for the draws that follow.
                .Dispose()
            End With
        End If
        ' Hold from 371 to 410, unrotated, after the full turn.
        If 371 <= m_GameTime And m_GameTime <= 410 Then
            g.DrawImage(picStart1_1.Image, New Rectangle(New Point((B270 - 550) / 2, (B480 - 240) / 2), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
        End If
        If 411 <= m_GameTime And m_GameTime <= 430 Then
            ' Mirror of the grow phase with t = m_GameTime - 411. The corner moves in by 13.75t
            ' and 6t while the size drops by 27.5t and 12t, so the center stays fixed. The last
            ' drawn frame, 430, is t = 19, about 28 by 12 after rounding.
            g.DrawImage(picStart1_1.Image, New Rectangle(New Point((B270 - 550) / 2 + (550 / 40) * (m_GameTime - 411), (B480 - 240) / 2 + (240 / 40) * (m_GameTime - 411)), New Size(550 - (550 / 20) * (m_GameTime - 411), 240 - (240 / 20) * (m_GameTime - 411))), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
        End If


        ' The stage number shows for m_Back_No 1 to 7 from frame 471 to 600: 30 frames growing, 70
        ' held, 30 shrinking.
        If 1 <= m_Back_No And m_Back_No <= 7 Then
            If 471 <= m_GameTime And m_GameTime <= 500 Then
                ' Only the width animates here. With t = m_GameTime - 471, x = 275 - 5t and the
                ' width is 10t, so the bar grows about the fixed center x 275. The height is
                ' always 50. At frame 500 it is 300 wide at x 125, the hold rectangle. The source
                ' row starts at 50 * (m_Back_No - 1), so stage 7 reads rows 300 to 349 of
                ' picStageNo1_1.
                g.DrawImage(picStageNo1_1.Image, New Rectangle(New Point(275 - (150 / 30) * (m_GameTime - 471), 335), New Size((300 / 30) * (m_GameTime - 471), (50 / 1) * (1))), New Rectangle(New Point(0, 50 * (m_Back_No - 1)), New Size(300, 50)), GraphicsUnit.Pixel)
            End If
            ' Hold from 501 to 570 at a fixed (125, 335), 300 by 50. Unlike the banners it does
            ' not use B270 or B480, so its centre stays at (275, 360) whatever the canvas size.
            If 501 <= m_GameTime And m_GameTime <= 570 Then
                ' Stage 3, for example, reads source rows 100 to 149.
                g.DrawImage(picStageNo1_1.Image, New Rectangle(New Point(125, 335), New Size(300, 50)), New Rectangle(New Point(0, 50 * (m_Back_No - 1)), New Size(300, 50)), GraphicsUnit.Pixel)
            End If
            If 571 <= m_GameTime And m_GameTime <= 600 Then
                ' Mirror of the grow: x moves right 5 per frame while the width drops 10, keeping
                ' the center at 275. The last drawn frame, 600, is 10 px wide.
                g.DrawImage(picStageNo1_1.Image, New Rectangle(New Point(125 + (150 / 30) * (m_GameTime - 571), 335), New Size(300 - (300 / 30) * (m_GameTime - 571), (50 / 1) * (1))), New Rectangle(New Point(0, 50 * (m_Back_No - 1)), New Size(300, 50)), GraphicsUnit.Pixel)
            End If
        End If

        ' Same arithmetic as the start banner, with t = m_GameTime - 2210. On stage 7 these frames
        ' fall inside the staff roll (600 to 2500), and because this draw comes later, the warning
        ' lies over the roll.
        If 2210 <= m_GameTime And m_GameTime <= 2229 Then
            ' Example: at frame 2220, t = 10, the warning is 275 by 120, half its full size.
            g.DrawImage(picWarning1_1.Image, New Rectangle(New Point((B270 - 550) / 2 + 275 - (550 / 40) * (m_GameTime - 2210), (B480 - 240) / 2 + 120 - (240 / 40) * (m_GameTime - 2210)), New Size((550 / 20) * (m_GameTime - 2210), (240 / 20) * (m_GameTime - 2210))), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
        End If
        ' Hold from 2230 to 2269, on the same rectangle as the start banner's hold.
        If 2230 <= m_GameTime And m_GameTime <= 2269 Then
            g.DrawImage(picWarning1_1.Image, New Rectangle(New Point((B270 - 550) / 2, (B480 - 240) / 2), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
        End If
        ' Spin from 2270 to 2370, the same 101 frames as the start banner's spin, 2000 frames
        ' later.
        If 2270 <= m_GameTime And m_GameTime <= 2370 Then
            Dim mat As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix
            ' The same 3.6 degrees per frame: 101 frames make one full turn about the banner's
            ' center.
            mat.RotateAt(3.6 * (m_GameTime - 2270), New Point(B270 / 2, B480 / 2))
            ' A new Graphics again, so this rotation ends with the With block and never reaches
            ' the unrotated hold that follows.
            With Graphics.FromImage(CanvasWork)
                .Transform = mat
                .DrawImage(picWarning1_1.Image, New Rectangle(New Point((B270 - 550) / 2, (B480 - 240) / 2), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                .Dispose()
            End With
        End If
        ' Hold from 2371 to 2410, unrotated, after the full turn.
        If 2371 <= m_GameTime And m_GameTime <= 2410 Then
            g.DrawImage(picWarning1_1.Image, New Rectangle(New Point((B270 - 550) / 2, (B480 - 240) / 2), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
        End If
        ' Shrink from 2411 to 2430. From frame 2431 no warning draw runs.
        If 2411 <= m_GameTime And m_GameTime <= 2430 Then
            g.DrawImage(picWarning1_1.Image, New Rectangle(New Point((B270 - 550) / 2 + (550 / 40) * (m_GameTime - 2411), (B480 - 240) / 2 + (240 / 40) * (m_GameTime - 2411)), New Size(550 - (550 / 20) * (m_GameTime - 2411), 240 - (240 / 20) * (m_GameTime - 2411))), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
        End If

        If 3810 <= m_GameTime And m_GameTime <= 3829 Then
            ' Clear banner grow, using the start banner's arithmetic with t = m_GameTime - 3810.
            g.DrawImage(picClear1_1.Image, New Rectangle(New Point((B270 - 550) / 2 + 275 - (550 / 40) * (m_GameTime - 3810), (B480 - 240) / 2 + 120 - (240 / 40) * (m_GameTime - 3810)), New Size((550 / 20) * (m_GameTime - 3810), (240 / 20) * (m_GameTime - 3810))), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
        End If
        ' Hold from 3830 to 3869.
        If 3830 <= m_GameTime And m_GameTime <= 3869 Then
            g.DrawImage(picClear1_1.Image, New Rectangle(New Point((B270 - 550) / 2, (B480 - 240) / 2), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
        End If
        ' The clear banner's turn takes frames 3870 to 3970, 101 frames like the other spins.
        If 3870 <= m_GameTime And m_GameTime <= 3970 Then
            Dim mat As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix
            mat.RotateAt(3.6 * (m_GameTime - 2270), New Point(B270 / 2, B480 / 2))
            ' The transform is set on this With block's own Graphics, so it reaches only the clear
            ' banner drawn inside it.
            With Graphics.FromImage(CanvasWork)
                .Transform = mat
                .DrawImage(picClear1_1.Image, New Rectangle(New Point((B270 - 550) / 2, (B480 - 240) / 2), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
                .Dispose()
            End With
        End If
        ' Hold from 3971 to 4010, unrotated.
        If 3971 <= m_GameTime And m_GameTime <= 4010 Then
            g.DrawImage(picClear1_1.Image, New Rectangle(New Point((B270 - 550) / 2, (B480 - 240) / 2), New Size(550, 240)), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
        End If
        ' Shrink from 4011 to 4030. At 4030, t = 19, the size is 27.5 by 12 before rounding.
        If 4011 <= m_GameTime And m_GameTime <= 4030 Then
            g.DrawImage(picClear1_1.Image, New Rectangle(New Point((B270 - 550) / 2 + (550 / 40) * (m_GameTime - 4011), (B480 - 240) / 2 + (240 / 40) * (m_GameTime - 4011)), New Size(550 - (550 / 20) * (m_GameTime - 4011), 240 - (240 / 20) * (m_GameTime - 4011))), New Rectangle(New Point(0, 0), New Size(550, 240)), GraphicsUnit.Pixel)
        End If

        ' The Next banner shows only for m_Back_No 1 to 6. Stage 7 uses picEnd1_1 below with the
        ' same two-half layout.
        If 1 <= m_Back_No And m_Back_No <= 6 Then
            If 4110 <= m_GameTime And m_GameTime <= 4129 Then
                ' picNext1_1 is drawn as two 274 px wide halves, source x 0 here and source x 274
                ' in the second group. The left half holds at B270/2 - 274 and the right half at
                ' B270/2, so they meet at the center. In this grow phase the left half grows 13.7
                ' by 12 per frame about its own center, x = (B270 - 274)/2, which is B270/2 - 137.
                g.DrawImage(picNext1_1.Image, New Rectangle(New Point((B270 - 274) / 2 - 274 / 2 + 274 / 2 - (274 / 40) * (m_GameTime - 4110), (B480 - 240) / 2 + 120 - (240 / 40) * (m_GameTime - 4110)), New Size((274 / 20) * (m_GameTime - 4110), (240 / 20) * (m_GameTime - 4110))), New Rectangle(New Point(0, 0), New Size(274, 240)), GraphicsUnit.Pixel)
            End If
            ' Left half hold from 4130 to 4169. Its top is at (B480 - 240)/2, the same as the
            ' full-width banners, so it is centred vertically.
            If 4130 <= m_GameTime And m_GameTime <= 4169 Then
                g.DrawImage(picNext1_1.Image, New Rectangle(New Point((B270 - 274) / 2 - 274 / 2, (B480 - 240) / 2), New Size(274, 240)), New Rectangle(New Point(0, 0), New Size(274, 240)), GraphicsUnit.Pixel)
            End If
            ' Left half turn from 4170 to 4270. Positive GDI+ angles turn clockwise when y points
            ' down, so the negative angle here turns the left half anticlockwise.
            If 4170 <= m_GameTime And m_GameTime <= 4270 Then
                ' The pivot B270/4 equals this half's own centre, B270/2 - 137, only when B270 is
                ' 548. For any other width the half moves in a circle around the pivot as it
                ' turns, instead of spinning in place.
                Dim mat As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix
                ' The halves spin in opposite directions, -3.6 degrees per frame here and +3.6 for
                ' the right half. The pivots sit a quarter and three quarters of the way across
                ' B270. Over 101 frames each makes one full turn.
                mat.RotateAt(-3.6 * (m_GameTime - 4170), New Point(B270 / 4, B480 / 2))
                ' The left half has its own Graphics, so its anticlockwise transform is gone
                ' before the right half draws.
                With Graphics.FromImage(CanvasWork)
                    .Transform = mat
                    .DrawImage(picNext1_1.Image, New Rectangle(New Point((B270 - 274) / 2 - 274 / 2, (B480 - 240) / 2), New Size(274, 240)), New Rectangle(New Point(0, 0), New Size(274, 240)), GraphicsUnit.Pixel)
                    .Dispose()
                End With
            End If
            ' Left half hold from 4271 to 4310, after its turn.
            If 4271 <= m_GameTime And m_GameTime <= 4310 Then
                g.DrawImage(picNext1_1.Image, New Rectangle(New Point((B270 - 274) / 2 - 274 / 2, (B480 - 240) / 2), New Size(274, 240)), New Rectangle(New Point(0, 0), New Size(274, 240)), GraphicsUnit.Pixel)
            End If
            ' Left half shrink: the corner moves in 6.85 and 6 per frame while the size drops 13.7
            ' by 12, so the center stays put.
            If 4311 <= m_GameTime And m_GameTime <= 4330 Then
                ' At frame 4330, t = 19, the left half is 13.7 by 12 before rounding.
                g.DrawImage(picNext1_1.Image, New Rectangle(New Point((B270 - 274) / 2 - 274 / 2 + (274 / 40) * (m_GameTime - 4311), (B480 - 240) / 2 + (240 / 40) * (m_GameTime - 4311)), New Size(274 - (274 / 20) * (m_GameTime - 4311), 240 - (240 / 20) * (m_GameTime - 4311))), New Rectangle(New Point(0, 0), New Size(274, 240)), GraphicsUnit.Pixel)
            End If


            If 4110 <= m_GameTime And m_GameTime <= 4129 Then
                ' Right half: the source starts at x 274, and it grows about its own center,
                ' B270/2 + 137.
                g.DrawImage(picNext1_1.Image, New Rectangle(New Point((B270 - 274) / 2 + 274 / 2 + 274 / 2 - (274 / 40) * (m_GameTime - 4110), (B480 - 240) / 2 + 120 - (240 / 40) * (m_GameTime - 4110)), New Size((274 / 20) * (m_GameTime - 4110), (240 / 20) * (m_GameTime - 4110))), New Rectangle(New Point(274 * 1, 0), New Size(274, 240)), GraphicsUnit.Pixel)
            End If
            ' Right half hold from 4130 to 4169. Its left edge is at B270/2, where the left half
            ' ends.
            If 4130 <= m_GameTime And m_GameTime <= 4169 Then
                g.DrawImage(picNext1_1.Image, New Rectangle(New Point((B270 - 274) / 2 + 274 / 2, (B480 - 240) / 2), New Size(274, 240)), New Rectangle(New Point(274 * 1, 0), New Size(274, 240)), GraphicsUnit.Pixel)
            End If
            ' Right half turn from 4170 to 4270, clockwise, mirroring the left half.
            If 4170 <= m_GameTime And m_GameTime <= 4270 Then
                ' B270 * 3 / 4 matches the right half's centre, B270/2 + 137, only when B270 is
                ' 548, the same condition as for the left pivot.
                Dim mat As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix
                ' Pivot three quarters of the way across B270, mirroring the left half's pivot at
                ' a quarter.
                mat.RotateAt(3.6 * (m_GameTime - 4170), New Point(B270 * 3 / 4, B480 / 2))
                With Graphics.FromImage(CanvasWork)
                    .Transform = mat
                    .DrawImage(picNext1_1.Image, New Rectangle(New Point((B270 - 274) / 2 + 274 / 2, (B480 - 240) / 2), New Size(274, 240)), New Rectangle(New Point(274 * 1, 0), New Size(274, 240)), GraphicsUnit.Pixel)
                    .Dispose()
                End With
            End If
            ' Right half hold from 4271 to 4310.
            If 4271 <= m_GameTime And m_GameTime <= 4310 Then
                g.DrawImage(picNext1_1.Image, New Rectangle(New Point((B270 - 274) / 2 + 274 / 2, (B480 - 240) / 2), New Size(274, 240)), New Rectangle(New Point(274 * 1, 0), New Size(274, 240)), GraphicsUnit.Pixel)
            End If
            ' Both halves shrink over the same frames, 4311 to 4330, so they disappear together.
            If 4311 <= m_GameTime And m_GameTime <= 4330 Then
                g.DrawImage(picNext1_1.Image, New Rectangle(New Point((B270 - 274) / 2 + 274 / 2 + (274 / 40) * (m_GameTime - 4311), (B480 - 240) / 2 + (240 / 40) * (m_GameTime - 4311)), New Size(274 - (274 / 20) * (m_GameTime - 4311), 240 - (240 / 20) * (m_GameTime - 4311))), New Rectangle(New Point(274 * 1, 0), New Size(274, 240)), GraphicsUnit.Pixel)
            End If
        End If

        '************* Layer Ray ************
        If m_Back_No = 7 Then
            If 4051 <= m_GameTime And m_GameTime <= 4150 Then
                ' The layer image grows for 100 frames about a fixed center (174, 440). With t =
                ' m_GameTime - 4051, the size is 3.6t by 8t and the corner sits 1.8t and 4t back
                ' from that center. At t = 100 this gives 360 by 800 at (-6, 40), the rectangle
                ' held from frame 4151.
                g.DrawImage(picLayerImage1_1.Image, CSng(180 - 6 - (1.8) * (m_GameTime - 4051)), 360 - 4 * (m_GameTime - 4051) + 80, CSng((360 / 100) * (m_GameTime - 4051)), CSng((800 / 100) * (m_GameTime - 4051)))
            End If

            ' Hold from 4151 to 4350.
            If 4151 <= m_GameTime And m_GameTime <= 4350 Then
                ' This DrawImage overload stretches the whole picture into the given box, whatever
                ' its own pixel size. Here the box spans x -6 to 354 and y 40 to 840, and parts
                ' off the bitmap are not drawn.
                g.DrawImage(picLayerImage1_1.Image, -6, 40, 360, 800)
            End If

            If 4351 <= m_GameTime And m_GameTime <= 4450 Then
                ' The reverse of the grow, closing back to zero size at (174, 440). The last drawn
                ' frame, 4450, is t = 99, which gives 3.6 by 8.
                g.DrawImage(picLayerImage1_1.Image, CSng(-6 + (1.8) * (m_GameTime - 4351)), 40 + 4 * (m_GameTime - 4351), CSng(360 - (360 / 100) * (m_GameTime - 4351)), CSng(800 - (800 / 100) * (m_GameTime - 4351)))
            End If

            If 4451 <= m_GameTime And m_GameTime <= 4500 Then
                g.DrawImage(picLayerImage1_1.Image, 180 - 6, 440, 0, 0)
            End If
        End If


        ' This picture overlaps the layer image's hold from 4151 to 4350 and is drawn after it, so
        ' it lies on top.
        If m_Back_No = 7 Then
            If 4151 <= m_GameTime And m_GameTime <= 4250 Then
                ' Centered on (B270/2, B480/2): the corner moves back 2.75 and 3.6 per frame while
                ' the size grows 5.5 by 7.2. At frame 4250 (t = 99) it is 544.5 by 712.8. From
                ' 4251 it fills 0, 0, B270, B480.
                g.DrawImage(picBack0_0_0_Txt0_0_0.Image, CSng((B270 / 2) - (275 / 100) * (m_GameTime - 4151)), CSng((B480 / 2) - (360 / 100) * (m_GameTime - 4151)), CSng((550 / 100) * (m_GameTime - 4151)), CSng((720 / 100) * (m_GameTime - 4151)))
            End If

            ' Hold from 4251 to 4400, with the whole picture stretched to B270 by B480 at the
            ' origin.
            If 4251 <= m_GameTime And m_GameTime <= 4400 Then
                g.DrawImage(picBack0_0_0_Txt0_0_0.Image, 0, 0, B270, B480)
            End If

            If 4401 <= m_GameTime And m_GameTime <= 4500 Then
                ' Shrinks by 5.5 by 7.2 per frame from the full B270 by B480, while the corner
                ' moves in by half of that, drawing it toward the center.
                g.DrawImage(picBack0_0_0_Txt0_0_0.Image, CSng(0 + (275 / 100) * (m_GameTime - 4401)), CSng(0 + (360 / 100) * (m_GameTime - 4401)), CSng(B270 - (550 / 100) * (m_GameTime - 4401)), CSng(B480 - (720 / 100) * (m_GameTime - 4401)))
            End If
        End If


        ' The closing pictures follow one another in 100-frame slots from 4501: picCd_Im_0_1,
        ' picCd_Im_0_2, picCd_Im_0_3, then picCd_Im_0_4.
        If m_Back_No = 7 Then
            ' The outer test only groups the three phases. Frames 4501 to 4520, 4521 to 4580 and
            ' 4581 to 4600 split it with no gaps.
            If 4501 <= m_GameTime And m_GameTime <= 4600 Then
                ' Example: frame 4511, t = 10, gives 275 by 360 at (137.5, 180).
                If 4501 <= m_GameTime And m_GameTime <= 4520 Then
                    ' Grows 27.5 by 36 per frame about (275, 360). At frame 4520 (t = 19) it is
                    ' 522.5 by 684, and from 4521 it fills 0, 0, B270, B480.
                    g.DrawImage(picCd_Im_0_1.Image, CSng((275) - (550 / 20) * (m_GameTime - 4501) / 2), CSng((360) - (720 / 20) * (m_GameTime - 4501) / 2), CSng((550 / 20) * (m_GameTime - 4501)), CSng((720 / 20) * (m_GameTime - 4501)))
                End If
                ' Hold from 4521 to 4580, stretched over the full B270 by B480.
                If 4521 <= m_GameTime And m_GameTime <= 4580 Then
                    g.DrawImage(picCd_Im_0_1.Image, 0, 0, B270, B480)
                End If
                ' At frame 4600, t = 19, the corner is at (261.25, 342) and the size is B270 -
                ' 522.5 by B480 - 684.
                If 4581 <= m_GameTime And m_GameTime <= 4600 Then
                    ' Shrinks by 27.5 by 36 per frame while the corner moves in by half of that.
                    g.DrawImage(picCd_Im_0_1.Image, CSng(0 + (550 / 20) * (m_GameTime - 4581) / 2), CSng(0 + (720 / 20) * (m_GameTime - 4581) / 2), CSng(B270 - (550 / 20) * (m_GameTime - 4581)), CSng(B480 - (720 / 20) * (m_GameTime - 4581)))
                End If
            End If

            ' picCd_Im_0_2 takes the next 100 frames, 4601 to 4700.
            If 4601 <= m_GameTime And m_GameTime <= 4700 Then
                If 4601 <= m_GameTime And m_GameTime <= 4620 Then
                    ' Same 20-60-20 frame pattern as picCd_Im_0_1, one slot later.
                    g.DrawImage(picCd_Im_0_2.Image, CSng((275) - (550 / 20) * (m_GameTime - 4601) / 2), CSng((360) - (720 / 20) * (m_GameTime - 4601) / 2), CSng((550 / 20) * (m_GameTime - 4601)), CSng((720 / 20) * (m_GameTime - 4601)))
                End If

                ' Hold from 4621 to 4680 over the full canvas.
                If 4621 <= m_GameTime And m_GameTime <= 4680 Then
                    g.DrawImage(picCd_Im_0_2.Image, 0, 0, B270, B480)
                End If

                ' Shrink from 4681 to 4700, with picCd_Im_0_1's shrink arithmetic shifted by 100
                ' frames.
                If 4681 <= m_GameTime And m_GameTime <= 4700 Then
                    g.DrawImage(picCd_Im_0_2.Image, CSng(0 + (550 / 20) * (m_GameTime - 4681) / 2), CSng(0 + (720 / 20) * (m_GameTime - 4681) / 2), CSng(B270 - (550 / 20) * (m_GameTime - 4681)), CSng(B480 - (720 / 20) * (m_GameTime - 4681)))
                End If

            End If

            ' picCd_Im_0_3 is built from five source regions, each drawn 1:1 at the same
            ' coordinates it has in the source. They are a 250 by 50 strip at (150, 30), three 130
            ' by 130 squares at x 60, 211 and 360 on y 99, and a 430 by 430 square at (61, 246).
            ' They appear 10 frames apart in that order, at 4701, 4711, 4721, 4731 and 4741. Each
            ' grows from the center of its own region, and all five shrink together from 4791 to
            ' 4800.
            If 4701 <= m_GameTime And m_GameTime <= 4800 Then
                If 4741 <= m_GameTime And m_GameTime <= 4750 Then
                    ' A new Matrix each frame, so the angle is set fresh from the frame number and
                    ' never added to the previous frame's angle.
                    Dim mat0_0_3 As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix
                    ' 36 degrees per frame while the large square grows about its center (276,
                    ' 461), which is 61 + 215 across and 246 + 215 down. At frame 4750 the angle
                    ' is 324 degrees, and the unrotated hold takes over at 4751, completing the
                    ' turn.
                    mat0_0_3.RotateAt(36 * (m_GameTime - 4741), New Point(276, 461))
                    ' This Graphics is opened only for the large square, so its spin touches
                    ' nothing else.
                    With Graphics.FromImage(CanvasWork)
                        .Transform = mat0_0_3
                        ' Example: at frame 4745, t = 4, the square is 172 px wide at (190, 375)
                        ' and turned 144 degrees.
                        .DrawImage(picCd_Im_0_3.Image, New Rectangle(New Point(276 - (430 / 10) * (m_GameTime - 4741) / 2, 461 - (430 / 10) * (m_GameTime - 4741) / 2), New Size((430 / 10) * (m_GameTime - 4741), (430 / 10) * (m_GameTime - 4741))), New Rectangle(New Point(61, 246), New Size(430, 430)), GraphicsUnit.Pixel)
                        .Dispose()
                    End With
                End If

                ' Hold from 4751 to 4790. Destination equals source, so the region is copied 1:1
                ' to the spot it has in the picture.
                If 4751 <= m_GameTime And m_GameTime <= 4790 Then
                    g.DrawImage(picCd_Im_0_3.Image, New Rectangle(New Point(61, 246), New Size(430, 430)), New Rectangle(New Point(61, 246), New Size(430, 430)), GraphicsUnit.Pixel)
                End If

                If 4791 <= m_GameTime And m_GameTime <= 4800 Then
                    Dim mat0_0_3 As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix
                    ' Spins again while shrinking, 36 degrees per frame about the same center.
                    mat0_0_3.RotateAt(36 * (m_GameTime - 4791), New Point(276, 461))
                    ' The spinning shrink gets its own Graphics as well, so the rotation ends with
                    ' this block.
                    With Graphics.FromImage(CanvasWork)
                        .Transform = mat0_0_3
                        ' At frame 4800, t = 9, the square is 430 - 387 = 43 px wide at (254.5,
                        ' 439.5) and turned 324 degrees. From 4801 picCd_Im_0_4 takes over.
                        .DrawImage(picCd_Im_0_3.Image, New Rectangle(New Point(61 + (430 / 10) * (m_GameTime - 4791) / 2, 246 + (430 / 10) * (m_GameTime - 4791) / 2), New Size(430 - (430 / 10) * (m_GameTime - 4791), 430 - (430 / 10) * (m_GameTime - 4791))), New Rectangle(New Point(61, 246), New Size(430, 430)), GraphicsUnit.Pixel)
                        .Dispose()
                    End With
                End If
                '-----------------------------------------------------------------------
                If 4701 <= m_GameTime And m_GameTime <= 4710 Then
                    ' Grows 25 by 5 per frame about (275, 55), the center of the strip's region
                    ' (150 + 125, 30 + 25).
                    g.DrawImage(picCd_Im_0_3.Image, New Rectangle(New Point(275 - (250 / 10) * (m_GameTime - 4701) / 2, 55 - (50 / 10) * (m_GameTime - 4701) / 2), New Size((250 / 10) * (m_GameTime - 4701), (50 / 10) * (m_GameTime - 4701))), New Rectangle(New Point(150, 30), New Size(250, 50)), GraphicsUnit.Pixel)
                End If
                ' Strip hold from 4711 to 4790. The strip (y 30 to 80) and the small squares (y 99
                ' to 229) stay clear of the large square (y 246 to 676), so drawing the large
                ' square first hides nothing.
                If 4711 <= m_GameTime And m_GameTime <= 4790 Then
                    g.DrawImage(picCd_Im_0_3.Image, New Rectangle(New Point(150, 30), New Size(250, 50)), New Rectangle(New Point(150, 30), New Size(250, 50)), GraphicsUnit.Pixel)
                End If
                ' Strip shrink from 4791 to 4800. At 4800, t = 9, it is 25 by 5 at (262.5, 52.5).
                If 4791 <= m_GameTime And m_GameTime <= 4800 Then
                    g.DrawImage(picCd_Im_0_3.Image, New Rectangle(New Point(150 + (250 / 10) * (m_GameTime - 4791) / 2, 30 + (50 / 10) * (m_GameTime - 4791) / 2), New Size(250 - (250 / 10) * (m_GameTime - 4791), 50 - (50 / 10) * (m_GameTime - 4791))), New Rectangle(New Point(150, 30), New Size(250, 50)), GraphicsUnit.Pixel)
                End If
                '------------------------------------------------
                If 4711 <= m_GameTime And m_GameTime <= 4720 Then
                    ' Grows 13 per frame each way about (125, 164), which is 60 + 65 and 99 + 65,
                    ' the center of this square's region.
                    g.DrawImage(picCd_Im_0_3.Image, New Rectangle(New Point(125 - (130 / 10) * (m_GameTime - 4711) / 2, 164 - (130 / 10) * (m_GameTime - 4711) / 2), New Size((130 / 10) * (m_GameTime - 4711), (130 / 10) * (m_GameTime - 4711))), New Rectangle(New Point(60, 99), New Size(130, 130)), GraphicsUnit.Pixel)
                End If
                ' The first small square is held from 4721 to 4790 at (60, 99), copied 1:1.
                If 4721 <= m_GameTime And m_GameTime <= 4790 Then
                    g.DrawImage(picCd_Im_0_3.Image, New Rectangle(New Point(60, 99), New Size(130, 130)), New Rectangle(New Point(60, 99), New Size(130, 130)), GraphicsUnit.Pixel)
                End If
                ' All three small squares shrink from 4791 to 4800, 13 px per frame each way, so
                ' at 4800 each is 13 px square.
                If 4791 <= m_GameTime And m_GameTime <= 4800 Then
                    g.DrawImage(picCd_Im_0_3.Image, New Rectangle(New Point(60 + (130 / 10) * (m_GameTime - 4791) / 2, 99 + (130 / 10) * (m_GameTime - 4791) / 2), New Size(130 - (130 / 10) * (m_GameTime - 4791), 130 - (130 / 10) * (m_GameTime - 4791))), New Rectangle(New Point(60, 99), New Size(130, 130)), GraphicsUnit.Pixel)
                End If
                '---------------------------------------------------
                If 4721 <= m_GameTime And m_GameTime <= 4730 Then
                    ' Center (276, 164) is 211 + 65 and 99 + 65.
                    g.DrawImage(picCd_Im_0_3.Image, New Rectangle(New Point(276 - (130 / 10) * (m_GameTime - 4721) / 2, 164 - (130 / 10) * (m_GameTime - 4721) / 2), New Size((130 / 10) * (m_GameTime - 4721), (130 / 10) * (m_GameTime - 4721))), New Rectangle(New Point(211, 99), New Size(130, 130)), GraphicsUnit.Pixel)
                End If
                ' The second square is held from 4731 to 4790 at (211, 99), 21 px right of the
                ' first square's right edge at 190.
                If 4731 <= m_GameTime And m_GameTime <= 4790 Then
                    g.DrawImage(picCd_Im_0_3.Image, New Rectangle(New Point(211, 99), New Size(130, 130)), New Rectangle(New Point(211, 99), New Size(130, 130)), GraphicsUnit.Pixel)
                End If
                ' It shrinks about its own centre (276, 164), with the corner moving in 6.5 px per
                ' frame each way.
                If 4791 <= m_GameTime And m_GameTime <= 4800 Then
                    g.DrawImage(picCd_Im_0_3.Image, New Rectangle(New Point(211 + (130 / 10) * (m_GameTime - 4791) / 2, 99 + (130 / 10) * (m_GameTime - 4791) / 2), New Size(130 - (130 / 10) * (m_GameTime - 4791), 130 - (130 / 10) * (m_GameTime - 4791))), New Rectangle(New Point(211, 99), New Size(130, 130)), GraphicsUnit.Pixel)
                End If
                '------------------------------------------------
                If 4731 <= m_GameTime And m_GameTime <= 4740 Then
                    ' Center (425, 164) is 360 + 65 and 99 + 65.
                    g.DrawImage(picCd_Im_0_3.Image, New Rectangle(New Point(425 - (130 / 10) * (m_GameTime - 4731) / 2, 164 - (130 / 10) * (m_GameTime - 4731) / 2), New Size((130 / 10) * (m_GameTime - 4731), (130 / 10) * (m_GameTime - 4731))), New Rectangle(New Point(360, 99), New Size(130, 130)), GraphicsUnit.Pixel)
                End If
                ' The third square is held from 4741 to 4790 at (360, 99), 19 px right of the
                ' second square's edge at 341.
                If 4741 <= m_GameTime And m_GameTime <= 4790 Then
                    g.DrawImage(picCd_Im_0_3.Image, New Rectangle(New Point(360, 99), New Size(130, 130)), New Rectangle(New Point(360, 99), New Size(130, 130)), GraphicsUnit.Pixel)
                End If
                ' Example: at 4795, t = 4, the third square is 78 px wide at (386, 125).
                If 4791 <= m_GameTime And m_GameTime <= 4800 Then
                    g.DrawImage(picCd_Im_0_3.Image, New Rectangle(New Point(360 + (130 / 10) * (m_GameTime - 4791) / 2, 99 + (130 / 10) * (m_GameTime - 4791) / 2), New Size(130 - (130 / 10) * (m_GameTime - 4791), 130 - (130 / 10) * (m_GameTime - 4791))), New Rectangle(New Point(360, 99), New Size(130, 130)), GraphicsUnit.Pixel)
                End If
                '----------------------------------------------------------------------------
            End If

            ' picCd_Im_0_4 follows the timing of picCd_Im_0_3, with a 330 by 80 strip at (110, 8).
            ' Here the three small squares also spin, 36 degrees per frame about their own
            ' centers, while they grow and while they shrink.
            If 4801 <= m_GameTime And m_GameTime <= 4900 Then
                ' The large square of picCd_Im_0_4 spins while growing from 4841 to 4850, with the
                ' same region, pivot and rates as in picCd_Im_0_3.
                If 4841 <= m_GameTime And m_GameTime <= 4850 Then
                    Dim mat0_0_4 As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix
                    mat0_0_4.RotateAt(36 * (m_GameTime - 4841), New Point(276, 461))
                    With Graphics.FromImage(CanvasWork)
                        .Transform = mat0_0_4
                        .DrawImage(picCd_Im_0_4.Image, New Rectangle(New Point(276 - (430 / 10) * (m_GameTime - 4841) / 2, 461 - (430 / 10) * (m_GameTime - 4841) / 2), New Size((430 / 10) * (m_GameTime - 4841), (430 / 10) * (m_GameTime - 4841))), New Rectangle(New Point(61, 246), New Size(430, 430)), GraphicsUnit.Pixel)
                        .Dispose()
                    End With
                End If

                ' Hold from 4851 to 4890, with the region copied 1:1.
                If 4851 <= m_GameTime And m_GameTime <= 4890 Then
                    g.DrawImage(picCd_Im_0_4.Image, New Rectangle(New Point(61, 246), New Size(430, 430)), New Rectangle(New Point(61, 246), New Size(430, 430)), GraphicsUnit.Pixel)
                End If

                ' Shrink with a spin from 4891 to 4900, matching picCd_Im_0_3.
                If 4891 <= m_GameTime And m_GameTime <= 4900 Then
                    Dim mat0_0_4 As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix
                    mat0_0_4.RotateAt(36 * (m_GameTime - 4891), New Point(276, 461))
                    With Graphics.FromImage(CanvasWork)
                        .Transform = mat0_0_4
                        .DrawImage(picCd_Im_0_4.Image, New Rectangle(New Point(61 + (430 / 10) * (m_GameTime - 4891) / 2, 246 + (430 / 10) * (m_GameTime - 4891) / 2), New Size(430 - (430 / 10) * (m_GameTime - 4891), 430 - (430 / 10) * (m_GameTime - 4891))), New Rectangle(New Point(61, 246), New Size(430, 430)), GraphicsUnit.Pixel)
                        .Dispose()
                    End With
                End If
                '------------------------------------------------------------------------------------------
                If 4801 <= m_GameTime And m_GameTime <= 4810 Then
                    ' Grows 33 by 8 per frame about (275, 48), the center of the strip's region
                    ' (110 + 165, 8 + 40).
                    g.DrawImage(picCd_Im_0_4.Image, New Rectangle(New Point(275 - (330 / 10) * (m_GameTime - 4801) / 2, 48 - (80 / 10) * (m_GameTime - 4801) / 2), New Size((330 / 10) * (m_GameTime - 4801), (80 / 10) * (m_GameTime - 4801))), New Rectangle(New Point(110, 8), New Size(330, 80)), GraphicsUnit.Pixel)
                End If
                ' Strip hold from 4811 to 4890. Its region spans x 110 to 440 and y 8 to 88, above
                ' the small squares' top at 99.
                If 4811 <= m_GameTime And m_GameTime <= 4890 Then
                    g.DrawImage(picCd_Im_0_4.Image, New Rectangle(New Point(110, 8), New Size(330, 80)), New Rectangle(New Point(110, 8), New Size(330, 80)), GraphicsUnit.Pixel)
                End If
                ' Strip shrink from 4891 to 4900. At 4900, t = 9, it is 33 by 8 at (258.5, 44).
                If 4891 <= m_GameTime And m_GameTime <= 4900 Then
                    g.DrawImage(picCd_Im_0_4.Image, New Rectangle(New Point(110 + (330 / 10) * (m_GameTime - 4891) / 2, 8 + (80 / 10) * (m_GameTime - 4891) / 2), New Size(330 - (330 / 10) * (m_GameTime - 4891), 80 - (80 / 10) * (m_GameTime - 4891))), New Rectangle(New Point(110, 8), New Size(330, 80)), GraphicsUnit.Pixel)
                End If
                '---------------------------------------------------------------------------------------------------
                If 4811 <= m_GameTime And m_GameTime <= 4820 Then
                    ' The first small square grows from 4811 to 4820 while turning 36 degrees per
                    ' frame about its centre (125, 164). At 4820 it is turned 324 degrees and 117
                    ' px wide, and the hold from 4821 shows it upright.
                    Dim mat0_0_4 As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix
                    mat0_0_4.RotateAt(36 * (m_GameTime - 4811), New Point(125, 164))
                    With Graphics.FromImage(CanvasWork)
                        .Transform = mat0_0_4
                        .DrawImage(picCd_Im_0_4.Image, New Rectangle(New Point(125 - (130 / 10) * (m_GameTime - 4811) / 2, 164 - (130 / 10) * (m_GameTime - 4811) / 2), New Size((130 / 10) * (m_GameTime - 4811), (130 / 10) * (m_GameTime - 4811))), New Rectangle(New Point(60, 99), New Size(130, 130)), GraphicsUnit.Pixel)
                        .Dispose()
                    End With
                End If
                ' Hold from 4821 to 4890.
                If 4821 <= m_GameTime And m_GameTime <= 4890 Then
                    g.DrawImage(picCd_Im_0_4.Image, New Rectangle(New Point(60, 99), New Size(130, 130)), New Rectangle(New Point(60, 99), New Size(130, 130)), GraphicsUnit.Pixel)
                End If
                ' Shrink with a spin from 4891 to 4900, about the same centre (125, 164).
                If 4891 <= m_GameTime And m_GameTime <= 4900 Then
                    Dim mat0_0_4 As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix
                    mat0_0_4.RotateAt(36 * (m_GameTime - 4891), New Point(125, 164))
                    With Graphics.FromImage(CanvasWork)
                        .Transform = mat0_0_4
                        .DrawImage(picCd_Im_0_4.Image, New Rectangle(New Point(60 + (130 / 10) * (m_GameTime - 4891) / 2, 99 + (130 / 10) * (m_GameTime - 4891) / 2), New Size(130 - (130 / 10) * (m_GameTime - 4891), 130 - (130 / 10) * (m_GameTime - 4891))), New Rectangle(New Point(60, 99), New Size(130, 130)), GraphicsUnit.Pixel)
                        .Dispose()
                    End With
                End If
                '---------------------------------------------------------------------
                If 4821 <= m_GameTime And m_GameTime <= 4830 Then
                    ' The second square grows and turns from 4821 to 4830 about (276, 164).
                    Dim mat0_0_4 As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix
                    mat0_0_4.RotateAt(36 * (m_GameTime - 4821), New Point(276, 164))
                    With Graphics.FromImage(CanvasWork)
                        .Transform = mat0_0_4
                        .DrawImage(picCd_Im_0_4.Image, New Rectangle(New Point(276 - (130 / 10) * (m_GameTime - 4821) / 2, 164 - (130 / 10) * (m_GameTime - 4821) / 2), New Size((130 / 10) * (m_GameTime - 4821), (130 / 10) * (m_GameTime - 4821))), New Rectangle(New Point(211, 99), New Size(130, 130)), GraphicsUnit.Pixel)
                        .Dispose()
                    End With
                End If
                ' Hold from 4831 to 4890.
                If 4831 <= m_GameTime And m_GameTime <= 4890 Then
                    g.DrawImage(picCd_Im_0_4.Image, New Rectangle(New Point(211, 99), New Size(130, 130)), New Rectangle(New Point(211, 99), New Size(130, 130)), GraphicsUnit.Pixel)
                End If
                ' Shrink with a spin from 4891, about (276, 164).
                If 4891 <= m_GameTime And m_GameTime <= 4900 Then
                    Dim mat0_0_4 As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix
                    mat0_0_4.RotateAt(36 * (m_GameTime - 4891), New Point(276, 164))
                    With Graphics.FromImage(CanvasWork)
                        .Transform = mat0_0_4
                        .DrawImage(picCd_Im_0_4.Image, New Rectangle(New Point(211 + (130 / 10) * (m_GameTime - 4891) / 2, 99 + (130 / 10) * (m_GameTime - 4891) / 2), New Size(130 - (130 / 10) * (m_GameTime - 4891), 130 - (130 / 10) * (m_GameTime - 4891))), New Rectangle(New Point(211, 99), New Size(130, 130)), GraphicsUnit.Pixel)
                        .Dispose()
                    End With
                End If
                '-----------------------------------------------------
                If 4831 <= m_GameTime And m_GameTime <= 4840 Then
                    ' The third square grows and turns from 4831 to 4840 about (425, 164). The
                    ' large square starts right after, at 4841.
                    Dim mat0_0_4 As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix
                    mat0_0_4.RotateAt(36 * (m_GameTime - 4831), New Point(425, 164))
                    With Graphics.FromImage(CanvasWork)
                        .Transform = mat0_0_4
                        .DrawImage(picCd_Im_0_4.Image, New Rectangle(New Point(425 - (130 / 10) * (m_GameTime - 4831) / 2, 164 - (130 / 10) * (m_GameTime - 4831) / 2), New Size((130 / 10) * (m_GameTime - 4831), (130 / 10) * (m_GameTime - 4831))), New Rectangle(New Point(360, 99), New Size(130, 130)), GraphicsUnit.Pixel)
                        .Dispose()
                    End With
                End If
                ' Hold from 4841 to 4890.
                If 4841 <= m_GameTime And m_GameTime <= 4890 Then
                    g.DrawImage(picCd_Im_0_4.Image, New Rectangle(New Point(360, 99), New Size(130, 130)), New Rectangle(New Point(360, 99), New Size(130, 130)), GraphicsUnit.Pixel)
                End If
                ' The three small squares, the large square and the strip all shrink over frames
                ' 4891 to 4900, so the whole picture closes at once.
                If 4891 <= m_GameTime And m_GameTime <= 4900 Then
                    Dim mat0_0_4 As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix
                    mat0_0_4.RotateAt(36 * (m_GameTime - 4891), New Point(425, 164))
                    With Graphics.FromImage(CanvasWork)
                        .Transform = mat0_0_4
                        .DrawImage(picCd_Im_0_4.Image, New Rectangle(New Point(360 + (130 / 10) * (m_GameTime - 4891) / 2, 99 + (130 / 10) * (m_GameTime - 4891) / 2), New Size(130 - (130 / 10) * (m_GameTime - 4891), 130 - (130 / 10) * (m_GameTime - 4891))), New Rectangle(New Point(360, 99), New Size(130, 130)), GraphicsUnit.Pixel)
                        .Dispose()
                    End With
                End If
            End If
        End If


        ' The lock markers are drawn from 5001 to 6000, under the layer image drawn next.
        If m_Back_No = 7 Then
            ' These frames also overlap the End banner (5610 to 5830) and the score title from
            ' 5900. Both are drawn later, so they lie over any marker they cover.
            If 5001 <= m_GameTime And m_GameTime <= 6000 Then
                ' Both marker arrays are scanned over indices 0 to 35, so each needs at least 36
                ' entries. A marker is drawn only when its active flag is 1 and its bonbon flag is
                ' 0.
                For ch_Lock_Layer_Ob_V6_Val0_0_0_Cnt As Integer = 0 To 35
                    ' Entries are visited in index order. Where two markers overlap, the one with
                    ' the higher index ends up on top, and any marker from the second array lies
                    ' over the first array.
                    If ch_Lock_Layer_Ob_V6_Val0_0_0_active(ch_Lock_Layer_Ob_V6_Val0_0_0_Cnt) = 1 Then
                        If ch_Lock_Layer_Ob_V6_Val0_0_0_bonbon(ch_Lock_Layer_Ob_V6_Val0_0_0_Cnt) = 0 Then
                            If m_Back_No = 7 Then
                                ' A Matrix per marker, so each marker turns about its own centre
                                ' and its angle never carries to the next marker.
                                Dim mat0_0_1 As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix
                                ' dr is in radians, so it is converted to degrees and 90 is
                                ' subtracted. A marker with dr = pi/2 is therefore drawn
                                ' unrotated. CInt rounds the angle to a whole degree. The pivot (x
                                ' + 5, y + 5) is the center of the 40 by 40 box at (x - 15, y -
                                ' 15).
                                mat0_0_1.RotateAt(CInt(-90 + (ch_Lock_Layer_Ob_V6_Val0_0_0_dr(ch_Lock_Layer_Ob_V6_Val0_0_0_Cnt) * 180) / Math.PI), New Point(ch_Lock_Layer_Ob_V6_Val0_0_0_x(ch_Lock_Layer_Ob_V6_Val0_0_0_Cnt) - 15 + 20, ch_Lock_Layer_Ob_V6_Val0_0_0_y(ch_Lock_Layer_Ob_V6_Val0_0_0_Cnt) - 15 + 20))
                                ' Each visible marker opens its own Graphics. With all 36 entries
                                ' of both arrays active and not bonbon, that is 72 per frame.
                                With Graphics.FromImage(CanvasWork)
                                    .Transform = mat0_0_1
                                    ' The 80 by 80 marker picture is scaled to half size to fit
                                    ' the 40 by 40 box.
                                    .DrawImage(picLockMk1_2.Image, New Rectangle(New Point(ch_Lock_Layer_Ob_V6_Val0_0_0_x(ch_Lock_Layer_Ob_V6_Val0_0_0_Cnt) - 15, ch_Lock_Layer_Ob_V6_Val0_0_0_y(ch_Lock_Layer_Ob_V6_Val0_0_0_Cnt) - 15), New Size(40, 40)), New Rectangle(New Point(0, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                                    ' Disposing inside the loop releases each marker's Graphics
                                    ' before the next marker opens one.
                                    .Dispose()
                                End With
                            End If
                        End If
                    End If
                Next
                ' The second marker array follows the same rules as the first.
                For ch_Lock_Layer_Ob_V6_Val0_0_1_Cnt As Integer = 0 To 35
                    ' The second array is drawn after the first, so its markers lie on top where
                    ' the two overlap.
                    If ch_Lock_Layer_Ob_V6_Val0_0_1_active(ch_Lock_Layer_Ob_V6_Val0_0_1_Cnt) = 1 Then
                        If ch_Lock_Layer_Ob_V6_Val0_0_1_bonbon(ch_Lock_Layer_Ob_V6_Val0_0_1_Cnt) = 0 Then
                            If m_Back_No = 7 Then
                                Dim mat0_0_1 As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix
                                ' Example: dr = pi gives -90 + 180 = 90 degrees, a quarter turn
                                ' clockwise, while dr = 0 gives -90, a quarter turn anticlockwise.
                                mat0_0_1.RotateAt(CInt(-90 + (ch_Lock_Layer_Ob_V6_Val0_0_1_dr(ch_Lock_Layer_Ob_V6_Val0_0_1_Cnt) * 180) / Math.PI), New Point(ch_Lock_Layer_Ob_V6_Val0_0_1_x(ch_Lock_Layer_Ob_V6_Val0_0_1_Cnt) - 15 + 20, ch_Lock_Layer_Ob_V6_Val0_0_1_y(ch_Lock_Layer_Ob_V6_Val0_0_1_Cnt) - 15 + 20))
                                With Graphics.FromImage(CanvasWork)
                                    .Transform = mat0_0_1
                                    .DrawImage(picLockMk1_2.Image, New Rectangle(New Point(ch_Lock_Layer_Ob_V6_Val0_0_1_x(ch_Lock_Layer_Ob_V6_Val0_0_1_Cnt) - 15, ch_Lock_Layer_Ob_V6_Val0_0_1_y(ch_Lock_Layer_Ob_V6_Val0_0_1_Cnt) - 15), New Size(40, 40)), New Rectangle(New Point(0, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                                    .Dispose()
                                End With
                            End If
                        End If
                    End If
                Next
            End If
        End If

        ' The layer image frames here overlap the marker frames above. Because it is drawn later,
        ' it lies over them.
        If m_Back_No = 7 Then
            If 5001 <= m_GameTime And m_GameTime <= 5100 Then
                ' The layer image appears a second time, growing at the same rates but about (275,
                ' 489). It reaches 360 by 800 at (95, 89), which is 275 - 180 and 489 - 400, the
                ' hold rectangle.
                g.DrawImage(picLayerImage1_1.Image, CSng(275 - (1.8) * (m_GameTime - 5001)), 409 - 4 * (m_GameTime - 5001) + 80, CSng((360 / 100) * (m_GameTime - 5001)), CSng((800 / 100) * (m_GameTime - 5001)))
            End If
            ' Hold from 5101 to 5500. The box spans x 95 to 455 and y 89 to 889.
            If 5101 <= m_GameTime And m_GameTime <= 5500 Then
                g.DrawImage(picLayerImage1_1.Image, 95, 89, 360, 800)
            End If
            If 5501 <= m_GameTime And m_GameTime <= 5600 Then
                ' Back to zero size at (275, 489) over 100 frames. The last drawn frame, 5600, is
                ' 3.6 by 8.
                g.DrawImage(picLayerImage1_1.Image, CSng(95 + (1.8) * (m_GameTime - 5501)), 89 + 4 * (m_GameTime - 5501), CSng(360 - (360 / 100) * (m_GameTime - 5501)), CSng(800 - (800 / 100) * (m_GameTime - 5501)))
            End If
            If 5601 <= m_GameTime And m_GameTime <= 5900 Then
                g.DrawImage(picLayerImage1_1.Image, 275, 489, 0, 0)
            End If
        End If


        If m_Back_No = 7 Then
            If 5610 <= m_GameTime And m_GameTime <= 5629 Then
                ' picEnd1_1 uses the two-half layout and timing of the Next banner, 1500 frames
                ' later (5610 instead of 4110).
                g.DrawImage(picEnd1_1.Image, New Rectangle(New Point((B270 - 274) / 2 - 274 / 2 + 274 / 2 - (274 / 40) * (m_GameTime - 5610), (B480 - 240) / 2 + 120 - (240 / 40) * (m_GameTime - 5610)), New Size((274 / 20) * (m_GameTime - 5610), (240 / 20) * (m_GameTime - 5610))), New Rectangle(New Point(0, 0), New Size(274, 240)), GraphicsUnit.Pixel)
            End If
            ' End left half hold from 5630 to 5669.
            If 5630 <= m_GameTime And m_GameTime <= 5669 Then
                g.DrawImage(picEnd1_1.Image, New Rectangle(New Point((B270 - 274) / 2 - 274 / 2, (B480 - 240) / 2), New Size(274, 240)), New Rectangle(New Point(0, 0), New Size(274, 240)), GraphicsUnit.Pixel)
            End If
            ' Left half turn from 5670 to 5770, anticlockwise about B270/4, like the Next banner's
            ' left half.
            If 5670 <= m_GameTime And m_GameTime <= 5770 Then
                Dim mat As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix
                mat.RotateAt(-3.6 * (m_GameTime - 5670), New Point(B270 / 4, B480 / 2))
                With Graphics.FromImage(CanvasWork)
                    .Transform = mat
                    .DrawImage(picEnd1_1.Image, New Rectangle(New Point((B270 - 274) / 2 - 274 / 2, (B480 - 240) / 2), New Size(274, 240)), New Rectangle(New Point(0, 0), New Size(274, 240)), GraphicsUnit.Pixel)
                    .Dispose()
                End With
            End If
            ' Hold from 5771 to 5810.
            If 5771 <= m_GameTime And m_GameTime <= 5810 Then
                g.DrawImage(picEnd1_1.Image, New Rectangle(New Point((B270 - 274) / 2 - 274 / 2, (B480 - 240) / 2), New Size(274, 240)), New Rectangle(New Point(0, 0), New Size(274, 240)), GraphicsUnit.Pixel)
            End If
            ' Shrink from 5811 to 5830.
            If 5811 <= m_GameTime And m_GameTime <= 5830 Then
                g.DrawImage(picEnd1_1.Image, New Rectangle(New Point((B270 - 274) / 2 - 274 / 2 + (274 / 40) * (m_GameTime - 5811), (B480 - 240) / 2 + (240 / 40) * (m_GameTime - 5811)), New Size(274 - (274 / 20) * (m_GameTime - 5811), 240 - (240 / 20) * (m_GameTime - 5811))), New Rectangle(New Point(0, 0), New Size(274, 240)), GraphicsUnit.Pixel)
            End If

            ' Right half grow, with the source starting at x 274, centred on B270/2 + 137.
            If 5610 <= m_GameTime And m_GameTime <= 5629 Then
                g.DrawImage(picEnd1_1.Image, New Rectangle(New Point((B270 - 274) / 2 + 274 / 2 + 274 / 2 - (274 / 40) * (m_GameTime - 5610), (B480 - 240) / 2 + 120 - (240 / 40) * (m_GameTime - 5610)), New Size((274 / 20) * (m_GameTime - 5610), (240 / 20) * (m_GameTime - 5610))), New Rectangle(New Point(274 * 1, 0), New Size(274, 240)), GraphicsUnit.Pixel)
            End If
            ' Right half hold from 5630 to 5669.
            If 5630 <= m_GameTime And m_GameTime <= 5669 Then
                g.DrawImage(picEnd1_1.Image, New Rectangle(New Point((B270 - 274) / 2 + 274 / 2, (B480 - 240) / 2), New Size(274, 240)), New Rectangle(New Point(274 * 1, 0), New Size(274, 240)), GraphicsUnit.Pixel)
            End If
            ' Right half turn from 5670 to 5770, clockwise about B270 * 3 / 4.
            If 5670 <= m_GameTime And m_GameTime <= 5770 Then
                Dim mat As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix
                mat.RotateAt(3.6 * (m_GameTime - 5670), New Point(B270 * 3 / 4, B480 / 2))
                With Graphics.FromImage(CanvasWork)
                    .Transform = mat
                    .DrawImage(picEnd1_1.Image, New Rectangle(New Point((B270 - 274) / 2 + 274 / 2, (B480 - 240) / 2), New Size(274, 240)), New Rectangle(New Point(274 * 1, 0), New Size(274, 240)), GraphicsUnit.Pixel)
                    .Dispose()
                End With
            End If
            ' Hold from 5771 to 5810.
            If 5771 <= m_GameTime And m_GameTime <= 5810 Then
                g.DrawImage(picEnd1_1.Image, New Rectangle(New Point((B270 - 274) / 2 + 274 / 2, (B480 - 240) / 2), New Size(274, 240)), New Rectangle(New Point(274 * 1, 0), New Size(274, 240)), GraphicsUnit.Pixel)
            End If
            ' Shrink from 5811 to 5830, together with the left half.
            If 5811 <= m_GameTime And m_GameTime <= 5830 Then
                g.DrawImage(picEnd1_1.Image, New Rectangle(New Point((B270 - 274) / 2 + 274 / 2 + (274 / 40) * (m_GameTime - 5811), (B480 - 240) / 2 + (240 / 40) * (m_GameTime - 5811)), New Size(274 - (274 / 20) * (m_GameTime - 5811), 240 - (240 / 20) * (m_GameTime - 5811))), New Rectangle(New Point(274 * 1, 0), New Size(274, 240)), GraphicsUnit.Pixel)
            End If
        End If

        If m_Back_No = 7 Then
            ' Brs_qq = 5689 shifts this schedule: the score title grows from 5900 to 5909, holds
            ' until 6809 and shrinks from 6810 to 6819.
            Dim Brs_qq As Integer = 1000 * 5 + 689
            ' The title's grow frames, 5900 to 5909, fall inside the lock marker frames 5001 to
            ' 6000. The title is drawn later, so it lies over the markers.
            If 211 + Brs_qq <= m_GameTime And m_GameTime <= 220 + Brs_qq Then
                ' With t = m_GameTime - 5900, the size is 28t by 4t and the corner sits 14t and 2t
                ' back from (275, 100). At t = 10 that would be 280 by 40 at (135, 80), the hold
                ' rectangle.
                g.DrawImage(picScore1_1.Image, CSng(275 - (280 / 20) * (m_GameTime - (211 + Brs_qq))), CSng((1) * (100 - (400 / 200) * (m_GameTime - (211 + Brs_qq)))), CSng((28 / 1) * (m_GameTime - (211 + Brs_qq))), CSng((4 / 1) * (m_GameTime - (211 + Brs_qq))))
            End If
            ' Hold from 5910 to 6809 at (135, 80), 280 by 40.
            If 221 + Brs_qq <= m_GameTime And m_GameTime <= 1120 + Brs_qq Then
                g.DrawImage(picScore1_1.Image, 135, 80, 280, CSng((4 / 1) * (10)))
            End If
            If 1121 + Brs_qq <= m_GameTime And m_GameTime <= 1130 + Brs_qq Then
                ' Shrinks 28 by 4 per frame while the corner moves in by half of that. The last
                ' drawn frame, 6819, is 28 by 4.
                g.DrawImage(picScore1_1.Image, CSng(135 + (280 / 20) * (m_GameTime - (1121 + Brs_qq))), CSng(80 + (400 / 200) * (m_GameTime - (1121 + Brs_qq))), CSng(280 - (280 / 10) * (m_GameTime - (1121 + Brs_qq))), CSng((4 / 1) * (10) - (4 / 1) * (m_GameTime - (1121 + Brs_qq))))
            End If

            ' Family, at 8 points, is the font for all ten score lines.
            Dim Family As Font = New Font("Geneva", 8, FontStyle.Bold)
            Dim Family1 As Font = New Font("Geneva", 20, FontStyle.Bold)
            Dim Brsh As SolidBrush = New SolidBrush(Color.Cyan)
            ' Each text origin sits 13 px below its row's top (143 against 130). The origins are
            ' 50 px apart, matching the row spacing.
            Dim dp1 As Point = New Point(195, 143)
            ' Row n's text sits at y 143 + 50(n - 1), ending at 593 for row 10, always 13 px below
            ' that row's top.
            Dim dp2 As Point = New Point(195, 193)
            Dim dp3 As Point = New Point(195, 243)
            Dim dp4 As Point = New Point(195, 293)
            Dim dp5 As Point = New Point(195, 343)
            Dim dp6 As Point = New Point(195, 393)
            Dim dp7 As Point = New Point(195, 443)
            Dim dp8 As Point = New Point(195, 493)
            Dim dp9 As Point = New Point(195, 543)
            Dim dp_1 As Point = New Point(195, 593)

            ' Ranking row n (1 to 10) starts growing at 231 + 20(n - 1) + Brs_qq and holds at y
            ' 130 + 50(n - 1). It shrinks during the 10 frames ending at 1120 - 10(n - 1) +
            ' Brs_qq. So rows appear top to bottom 20 frames apart and leave bottom to top 10
            ' frames apart.
            If 231 + Brs_qq <= m_GameTime And m_GameTime <= 240 + Brs_qq Then
                ' Row 1 grows from 5920 to 5929 about (275, 150), the centre of its hold rectangle
                ' from y 130 to 170.
                g.DrawImage(picRanking1_1.Image, CSng(275 - (280 / 20) * (m_GameTime - (231 + Brs_qq))), CSng((1) * (150 - (400 / 200) * (m_GameTime - (231 + Brs_qq)))), CSng((28 / 1) * (m_GameTime - (231 + Brs_qq))), CSng((4 / 1) * (m_GameTime - (231 + Brs_qq))))
            End If
            ' Row 1 hold from 5930 to 6799.
            If 241 + Brs_qq <= m_GameTime And m_GameTime <= 1110 + Brs_qq Then
                g.DrawImage(picRanking1_1.Image, 135, 130, 280, CSng((4 / 1) * (10)))
            End If
            ' Row 1 shrinks from 6800 to 6809. At 6809, t = 9, it is 28 by 4 at (261, 148).
            If 1111 + Brs_qq <= m_GameTime And m_GameTime <= 1120 + Brs_qq Then
                g.DrawImage(picRanking1_1.Image, CSng(135 + (280 / 20) * (m_GameTime - (1111 + Brs_qq))), CSng(130 + (400 / 200) * (m_GameTime - (1111 + Brs_qq))), CSng(280 - (280 / 10) * (m_GameTime - (1111 + Brs_qq))), CSng((4 / 1) * (10) - (4 / 1) * (m_GameTime - (1111 + Brs_qq))))
            End If
            ' The text frame range equals its row's hold range, so the text never sits on a
            ' growing or shrinking row.
            If 241 + Brs_qq <= m_GameTime And m_GameTime <= 1110 + Brs_qq Then
                ' Row n shows m_Score - 322(n - 1). Example: an m_Score of 10000 gives 10000 on
                ' row 1 and 7102 on row 10. A score below 2898 makes the lowest rows negative. Str
                ' puts a leading space before non-negative values.
                g.DrawString("SC_NO_01 : " + Str(m_Score), Family, Brsh, dp1)
            End If

            ' Row 2 grows from 5940 to 5949.
            If 251 + Brs_qq <= m_GameTime And m_GameTime <= 260 + Brs_qq Then
                g.DrawImage(picRanking1_1.Image, CSng(275 - (280 / 20) * (m_GameTime - (251 + Brs_qq))), CSng((1) * (ch_Teki1_1_Mem_MAX - (400 / 200) * (m_GameTime - (251 + Brs_qq)))), CSng((28 / 1) * (m_GameTime - (251 + Brs_qq))), CSng((4 / 1) * (m_GameTime - (251 + Brs_qq))))
            End If
            ' Row 2 hold from 5950 to 6789 at y 180 to 220.
            If 261 + Brs_qq <= m_GameTime And m_GameTime <= 1100 + Brs_qq Then
                g.DrawImage(picRanking1_1.Image, 135, 180, 280, CSng((4 / 1) * (10)))
            End If
            ' Row 2 shrinks from 6790 to 6799.
            If 1101 + Brs_qq <= m_GameTime And m_GameTime <= 1110 + Brs_qq Then

                g.DrawImage(picRanking1_1.Image, CSng(135 + (280 / 20) * (m_GameTime - (1101 + Brs_qq))), CSng(180 + (400 / 200) * (m_GameTime - (1101 + Brs_qq))), CSng(280 - (280 / 10) * (m_GameTime - (1101 + Brs_qq))), CSng((4 / 1) * (10) - (4 / 1) * (m_GameTime - (1101 + Brs_qq))))
            End If
            ' Shown from 5950 to 6789. Example: an m_Score of 10000 reads 9678 here.
            If 261 + Brs_qq <= m_GameTime And m_GameTime <= 1100 + Brs_qq Then
                g.DrawString("SC_NO_02 : " + Str(m_Score - 322), Family, Brsh, dp2)
            End If

            ' Row 3 grows from 5960 to 5969 about (275, 250).
            If 271 + Brs_qq <= m_GameTime And m_GameTime <= 280 + Brs_qq Then
                g.DrawImage(picRanking1_1.Image, CSng(275 - (280 / 20) * (m_GameTime - (271 + Brs_qq))), CSng((1) * (250 - (400 / 200) * (m_GameTime - (271 + Brs_qq)))), CSng((28 / 1) * (m_GameTime - (271 + Brs_qq))), CSng((4 / 1) * (m_GameTime - (271 + Brs_qq))))
            End If
            ' Row 3 hold from 5970 to 6779.
            If 281 + Brs_qq <= m_GameTime And m_GameTime <= 1090 + Brs_qq Then
                g.DrawImage(picRanking1_1.Image, 135, 230, 280, CSng((4 / 1) * (10)))
            End If
            ' Row 3 shrinks from 6780 to 6789.
            If 1091 + Brs_qq <= m_GameTime And m_GameTime <= 1100 + Brs_qq Then
                g.DrawImage(picRanking1_1.Image, CSng(135 + (280 / 20) * (m_GameTime - (1091 + Brs_qq))), CSng(230 + (400 / 200) * (m_GameTime - (1091 + Brs_qq))), CSng(280 - (280 / 10) * (m_GameTime - (1091 + Brs_qq))), CSng((4 / 1) * (10) - (4 / 1) * (m_GameTime - (1091 + Brs_qq))))
            End If
            ' Shown from 5970 to 6779. An m_Score of 10000 reads 9356.
            If 281 + Brs_qq <= m_GameTime And m_GameTime <= 1090 + Brs_qq Then
                g.DrawString("SC_NO_03 : " + Str(m_Score - 322 * 2), Family, Brsh, dp3)
            End If

            ' Row 4 grows from 5980 to 5989 about (275, 300).
            If 291 + Brs_qq <= m_GameTime And m_GameTime <= 300 + Brs_qq Then
                g.DrawImage(picRanking1_1.Image, CSng(275 - (280 / 20) * (m_GameTime - (291 + Brs_qq))), CSng((1) * (300 - (400 / 200) * (m_GameTime - (291 + Brs_qq)))), CSng((28 / 1) * (m_GameTime - (291 + Brs_qq))), CSng((4 / 1) * (m_GameTime - (291 + Brs_qq))))
            End If
            ' Row 4 hold from 5990 to 6769.
            If 301 + Brs_qq <= m_GameTime And m_GameTime <= 1080 + Brs_qq Then
                g.DrawImage(picRanking1_1.Image, 135, 280, 280, CSng((4 / 1) * (10)))
            End If
            ' Row 4 shrinks from 6770 to 6779.
            If 1081 + Brs_qq <= m_GameTime And m_GameTime <= 1090 + Brs_qq Then
                g.DrawImage(picRanking1_1.Image, CSng(135 + (280 / 20) * (m_GameTime - (1081 + Brs_qq))), CSng(280 + (400 / 200) * (m_GameTime - (1081 + Brs_qq))), CSng(280 - (280 / 10) * (m_GameTime - (1081 + Brs_qq))), CSng((4 / 1) * (10) - (4 / 1) * (m_GameTime - (1081 + Brs_qq))))
            End If
            ' Shown from 5990 to 6769. An m_Score of 10000 reads 9034.
            If 301 + Brs_qq <= m_GameTime And m_GameTime <= 1080 + Brs_qq Then
                g.DrawString("SC_NO_04 : " + Str(m_Score - 322 * 3), Family, Brsh, dp4)
            End If

            ' Row 5 grows from 6000 to 6009 about (275, 350).
            If 311 + Brs_qq <= m_GameTime And m_GameTime <= 320 + Brs_qq Then
                g.DrawImage(picRanking1_1.Image, CSng(275 - (280 / 20) * (m_GameTime - (311 + Brs_qq))), CSng((1) * (350 - (400 / 200) * (m_GameTime - (311 + Brs_qq)))), CSng((28 / 1) * (m_GameTime - (311 + Brs_qq))), CSng((4 / 1) * (m_GameTime - (311 + Brs_qq))))
            End If
            ' Row 5 hold from 6010 to 6759.
            If 321 + Brs_qq <= m_GameTime And m_GameTime <= 1070 + Brs_qq Then
                g.DrawImage(picRanking1_1.Image, 135, 330, 280, CSng((4 / 1) * (10)))
            End If
            ' Row 5 shrinks from 6760 to 6769.
            If 1071 + Brs_qq <= m_GameTime And m_GameTime <= 1080 + Brs_qq Then
                g.DrawImage(picRanking1_1.Image, CSng(135 + (280 / 20) * (m_GameTime - (1071 + Brs_qq))), CSng(330 + (400 / 200) * (m_GameTime - (1071 + Brs_qq))), CSng(280 - (280 / 10) * (m_GameTime - (1071 + Brs_qq))), CSng((4 / 1) * (10) - (4 / 1) * (m_GameTime - (1071 + Brs_qq))))
            End If
            ' Shown from 6010 to 6759. An m_Score of 10000 reads 8712.
            If 321 + Brs_qq <= m_GameTime And m_GameTime <= 1070 + Brs_qq Then
                g.DrawString("SC_NO_05 : " + Str(m_Score - 322 * 4), Family, Brsh, dp5)
            End If

            ' Row 6 grows from 6020 to 6029 about (275, 400).
            If 331 + Brs_qq <= m_GameTime And m_GameTime <= 340 + Brs_qq Then
                g.DrawImage(picRanking1_1.Image, CSng(275 - (280 / 20) * (m_GameTime - (331 + Brs_qq))), CSng((1) * (400 - (400 / 200) * (m_GameTime - (331 + Brs_qq)))), CSng((28 / 1) * (m_GameTime - (331 + Brs_qq))), CSng((4 / 1) * (m_GameTime - (331 + Brs_qq))))
            End If
            ' Row 6 hold from 6030 to 6749.
            If 341 + Brs_qq <= m_GameTime And m_GameTime <= 1060 + Brs_qq Then
                g.DrawImage(picRanking1_1.Image, 135, 380, 280, CSng((4 / 1) * (10)))
            End If
            ' Row 6 shrinks from 6750 to 6759.
            If 1061 + Brs_qq <= m_GameTime And m_GameTime <= 1070 + Brs_qq Then
                g.DrawImage(picRanking1_1.Image, CSng(135 + (280 / 20) * (m_GameTime - (1061 + Brs_qq))), CSng(380 + (400 / 200) * (m_GameTime - (1061 + Brs_qq))), CSng(280 - (280 / 10) * (m_GameTime - (1061 + Brs_qq))), CSng((4 / 1) * (10) - (4 / 1) * (m_GameTime - (1061 + Brs_qq))))
            End If
            ' Shown from 6030 to 6749. An m_Score of 10000 reads 8390.
            If 341 + Brs_qq <= m_GameTime And m_GameTime <= 1060 + Brs_qq Then
                g.DrawString("SC_NO_06 : " + Str(m_Score - 322 * 5), Family, Brsh, dp6)
            End If

            ' Row 7 grows from 6040 to 6049 about (275, 450).
            If 351 + Brs_qq <= m_GameTime And m_GameTime <= 360 + Brs_qq Then
                g.DrawImage(picRanking1_1.Image, CSng(275 - (280 / 20) * (m_GameTime - (351 + Brs_qq))), CSng((1) * (450 - (400 / 200) * (m_GameTime - (351 + Brs_qq)))), CSng((28 / 1) * (m_GameTime - (351 + Brs_qq))), CSng((4 / 1) * (m_GameTime - (351 + Brs_qq))))
            End If
            ' Row 7 hold from 6050 to 6739.
            If 361 + Brs_qq <= m_GameTime And m_GameTime <= 1050 + Brs_qq Then
                g.DrawImage(picRanking1_1.Image, 135, 430, 280, CSng((4 / 1) * (10)))
            End If
            ' Row 7 shrinks from 6740 to 6749.
            If 1051 + Brs_qq <= m_GameTime And m_GameTime <= 1060 + Brs_qq Then
                g.DrawImage(picRanking1_1.Image, CSng(135 + (280 / 20) * (m_GameTime - (1051 + Brs_qq))), CSng(430 + (400 / 200) * (m_GameTime - (1051 + Brs_qq))), CSng(280 - (280 / 10) * (m_GameTime - (1051 + Brs_qq))), CSng((4 / 1) * (10) - (4 / 1) * (m_GameTime - (1051 + Brs_qq))))
            End If
            ' Shown from 6050 to 6739. An m_Score of 10000 reads 8068.
            If 361 + Brs_qq <= m_GameTime And m_GameTime <= 1050 + Brs_qq Then
                g.DrawString("SC_NO_07 : " + Str(m_Score - 322 * 6), Family, Brsh, dp7)
            End If

            ' Row 8 grows from 6060 to 6069 about (275, 500).
            If 371 + Brs_qq <= m_GameTime And m_GameTime <= 380 + Brs_qq Then
                g.DrawImage(picRanking1_1.Image, CSng(275 - (280 / 20) * (m_GameTime - (371 + Brs_qq))), CSng((1) * (500 - (400 / 200) * (m_GameTime - (371 + Brs_qq)))), CSng((28 / 1) * (m_GameTime - (371 + Brs_qq))), CSng((4 / 1) * (m_GameTime - (371 + Brs_qq))))
            End If
            ' Row 8 hold from 6070 to 6729.
            If 381 + Brs_qq <= m_GameTime And m_GameTime <= 1040 + Brs_qq Then
                g.DrawImage(picRanking1_1.Image, 135, 480, 280, CSng((4 / 1) * (10)))
            End If
            ' Row 8 shrinks from 6730 to 6739.
            If 1041 + Brs_qq <= m_GameTime And m_GameTime <= 1050 + Brs_qq Then
                g.DrawImage(picRanking1_1.Image, CSng(135 + (280 / 20) * (m_GameTime - (1041 + Brs_qq))), CSng(480 + (400 / 200) * (m_GameTime - (1041 + Brs_qq))), CSng(280 - (280 / 10) * (m_GameTime - (1041 + Brs_qq))), CSng((4 / 1) * (10) - (4 / 1) * (m_GameTime - (1041 + Brs_qq))))
            End If
            ' Shown from 6070 to 6729. An m_Score of 10000 reads 7746.
            If 381 + Brs_qq <= m_GameTime And m_GameTime <= 1040 + Brs_qq Then
                g.DrawString("SC_NO_08 : " + Str(m_Score - 322 * 7), Family, Brsh, dp8)
            End If

            ' Row 9 grows from 6080 to 6089 about (275, 550).
            If 391 + Brs_qq <= m_GameTime And m_GameTime <= 400 + Brs_qq Then
                g.DrawImage(picRanking1_1.Image, CSng(275 - (280 / 20) * (m_GameTime - (391 + Brs_qq))), CSng((1) * (550 - (400 / 200) * (m_GameTime - (391 + Brs_qq)))), CSng((28 / 1) * (m_GameTime - (391 + Brs_qq))), CSng((4 / 1) * (m_GameTime - (391 + Brs_qq))))
            End If
            ' Row 9 hold from 6090 to 6719.
            If 401 + Brs_qq <= m_GameTime And m_GameTime <= 1030 + Brs_qq Then
                g.DrawImage(picRanking1_1.Image, 135, 530, 280, CSng((4 / 1) * (10)))
            End If
            ' Row 9 shrinks from 6720 to 6729.
            If 1031 + Brs_qq <= m_GameTime And m_GameTime <= 1040 + Brs_qq Then
                g.DrawImage(picRanking1_1.Image, CSng(135 + (280 / 20) * (m_GameTime - (1031 + Brs_qq))), CSng(530 + (400 / 200) * (m_GameTime - (1031 + Brs_qq))), CSng(280 - (280 / 10) * (m_GameTime - (1031 + Brs_qq))), CSng((4 / 1) * (10) - (4 / 1) * (m_GameTime - (1031 + Brs_qq))))
            End If
            ' Shown from 6090 to 6719. An m_Score of 10000 reads 7424.
            If 401 + Brs_qq <= m_GameTime And m_GameTime <= 1030 + Brs_qq Then
                g.DrawString("SC_NO_09 : " + Str(m_Score - 322 * 8), Family, Brsh, dp9)
            End If

            ' Row 10 grows from 6100 to 6109 about (275, 600), the last row to appear.
            If 411 + Brs_qq <= m_GameTime And m_GameTime <= 420 + Brs_qq Then
                g.DrawImage(picRanking1_1.Image, CSng(275 - (280 / 20) * (m_GameTime - (411 + Brs_qq))), CSng((1) * (600 - (400 / 200) * (m_GameTime - (411 + Brs_qq)))), CSng((28 / 1) * (m_GameTime - (411 + Brs_qq))), CSng((4 / 1) * (m_GameTime - (411 + Brs_qq))))
            End If
            ' Row 10 hold from 6110 to 6709 at y 580 to 620.
            If 421 + Brs_qq <= m_GameTime And m_GameTime <= 1020 + Brs_qq Then
                g.DrawImage(picRanking1_1.Image, 135, 580, 280, CSng((4 / 1) * (10)))
            End If
            ' Row 10 shrinks from 6710 to 6719, the first row to leave.
            If 1021 + Brs_qq <= m_GameTime And m_GameTime <= 1030 + Brs_qq Then
                g.DrawImage(picRanking1_1.Image, CSng(135 + (280 / 20) * (m_GameTime - (1021 + Brs_qq))), CSng(580 + (400 / 200) * (m_GameTime - (1021 + Brs_qq))), CSng(280 - (280 / 10) * (m_GameTime - (1021 + Brs_qq))), CSng((4 / 1) * (10) - (4 / 1) * (m_GameTime - (1021 + Brs_qq))))
            End If
            ' The last score line to appear, shown from 6110 to 6709.
            If 421 + Brs_qq <= m_GameTime And m_GameTime <= 1020 + Brs_qq Then
                g.DrawString("SC_NO_10 : " + Str(m_Score - 322 * 9), Family, Brsh, dp_1)
            End If
        End If


        ' The record table runs only on stage 7, after the ranking has ended.
        If m_Back_No = 7 Then
            ' Brs_qq = 6900 puts the record title at 7111 to 7120, holds it until 8020 and shrinks
            ' it from 8021 to 8030. The ranking is gone after frame 6819, so the two tables are
            ' never on screen together.
            Dim Brs_qq As Integer = 1000 * 6 + 900
            ' The record title uses the score title's shape and place, growing about (275, 100) to
            ' 280 by 40 at (135, 80).
            If 211 + Brs_qq <= m_GameTime And m_GameTime <= 220 + Brs_qq Then
                g.DrawImage(picKiroku1_1.Image, CSng(275 - (280 / 20) * (m_GameTime - (211 + Brs_qq))), CSng((1) * (100 - (400 / 200) * (m_GameTime - (211 + Brs_qq)))), CSng((28 / 1) * (m_GameTime - (211 + Brs_qq))), CSng((4 / 1) * (m_GameTime - (211 + Brs_qq))))
            End If
            ' Hold from 7121 to 8020.
            If 221 + Brs_qq <= m_GameTime And m_GameTime <= 1120 + Brs_qq Then
                g.DrawImage(picKiroku1_1.Image, 135, 80, 280, CSng((4 / 1) * (10)))
            End If
            ' Shrinks from 8021 to 8030.
            If 1121 + Brs_qq <= m_GameTime And m_GameTime <= 1130 + Brs_qq Then
                g.DrawImage(picKiroku1_1.Image, CSng(135 + (280 / 20) * (m_GameTime - (1121 + Brs_qq))), CSng(80 + (400 / 200) * (m_GameTime - (1121 + Brs_qq))), CSng(280 - (280 / 10) * (m_GameTime - (1121 + Brs_qq))), CSng((4 / 1) * (10) - (4 / 1) * (m_GameTime - (1121 + Brs_qq))))
            End If

            ' Family, at 8 points, is the font for every label and value in the record table.
            Dim Family As Font = New Font("Geneva", 8, FontStyle.Bold)
            Dim Family1 As Font = New Font("Geneva", 20, FontStyle.Bold)
            Dim Brsh As SolidBrush = New SolidBrush(Color.Cyan)
            ' Text x 216 is 21 px right of the ranking's 195. The y values follow the same 50 px
            ' steps from 143.
            Dim dp1 As Point = New Point(216, 143)
            Dim dp2 As Point = New Point(216, 193)
            Dim dp3 As Point = New Point(216, 243)
            Dim dp4 As Point = New Point(216, 293)
            Dim dp5 As Point = New Point(216, 343)
            Dim dp6 As Point = New Point(216, 393)
            Dim dp7 As Point = New Point(216, 443)
            Dim dp8 As Point = New Point(216, 493)
            Dim dp9 As Point = New Point(216, 543)
            Dim dp_1 As Point = New Point(216, 593)

            ' Five record boxes sit at y 130, 230, 330, 430 and 530. Each holds a label and, 50 px
            ' lower, its value. A value appears 20 frames after its label and disappears 10 frames
            ' before it.
            If 231 + Brs_qq <= m_GameTime And m_GameTime <= 240 + Brs_qq Then
                ' Record boxes are 280 by 90. With t = m_GameTime - (231 + Brs_qq), the size is
                ' 28t by 9t and the corner sits 14t and 4.5t back from (275, 175). At t = 10 this
                ' is the hold box at (135, 130).
                g.DrawImage(picKirokuHyou1_1.Image, CSng(275 - (280 / 20) * (m_GameTime - (231 + Brs_qq))), CSng((1) * (175 - (45 / 10) * (m_GameTime - (231 + Brs_qq)))), CSng((28 / 1) * (m_GameTime - (231 + Brs_qq))), (9) * (m_GameTime - (231 + Brs_qq)))
            End If
            ' Box 1 hold from 7141 to 8010, spanning y 130 to 220, which leaves room for both its
            ' label and its value.
            If 241 + Brs_qq <= m_GameTime And m_GameTime <= 1110 + Brs_qq Then
                g.DrawImage(picKirokuHyou1_1.Image, 135, 130, 280, 90)
            End If
            If 1111 + Brs_qq <= m_GameTime And m_GameTime <= 1120 + Brs_qq Then
                ' Shrinks 28 by 9 per frame while the corner moves in by half of that, about the
                ' same center (275, 175).
                g.DrawImage(picKirokuHyou1_1.Image, CSng(135 + (280 / 20) * (m_GameTime - (1111 + Brs_qq))), CSng(130 + (45 / 10) * (m_GameTime - (1111 + Brs_qq))), CSng(280 - (280 / 10) * (m_GameTime - (1111 + Brs_qq))), (90) - (9) * (m_GameTime - (1111 + Brs_qq)))
            End If
            ' The SCORE label shows from 7141 to 8010 at y 143, inside box 1.
            If 241 + Brs_qq <= m_GameTime And m_GameTime <= 1110 + Brs_qq Then
                g.DrawString("SCORE: ", Family, Brsh, dp1)
            End If

            ' The score value shows from 7161 to 8000 at y 193, still inside box 1, which ends at
            ' 220.
            If 261 + Brs_qq <= m_GameTime And m_GameTime <= 1100 + Brs_qq Then
                g.DrawString(Str(m_Score), Family, Brsh, dp2)
            End If

            ' Box 2 grows from 7171 to 7180 about (275, 275), the centre of its hold at y 230 to
            ' 320.
            If 271 + Brs_qq <= m_GameTime And m_GameTime <= 280 + Brs_qq Then
                g.DrawImage(picKirokuHyou1_1.Image, CSng(275 - (280 / 20) * (m_GameTime - (271 + Brs_qq))), CSng((1) * (275 - (45 / 10) * (m_GameTime - (271 + Brs_qq)))), CSng((28 / 1) * (m_GameTime - (271 + Brs_qq))), (9) * (m_GameTime - (271 + Brs_qq)))
            End If
            ' Box 2 hold from 7181 to 7990. The boxes are 100 px apart and 90 tall, leaving a 10
            ' px gap between neighbours.
            If 281 + Brs_qq <= m_GameTime And m_GameTime <= 1090 + Brs_qq Then
                g.DrawImage(picKirokuHyou1_1.Image, 135, 230, 280, 90)
            End If
            ' Box 2 shrinks from 7991 to 8000.
            If 1091 + Brs_qq <= m_GameTime And m_GameTime <= 1100 + Brs_qq Then
                g.DrawImage(picKirokuHyou1_1.Image, CSng(135 + (280 / 20) * (m_GameTime - (1091 + Brs_qq))), CSng(230 + (45 / 10) * (m_GameTime - (1091 + Brs_qq))), CSng(280 - (280 / 10) * (m_GameTime - (1091 + Brs_qq))), (90) - (9) * (m_GameTime - (1091 + Brs_qq)))
            End If
            ' The GEKITUI label shows from 7181 to 7990.
            If 281 + Brs_qq <= m_GameTime And m_GameTime <= 1090 + Brs_qq Then
                g.DrawString("GEKITUI : ", Family, Brsh, dp3)
            End If

            ' m_Gekituisuu shows from 7201 to 7980.
            If 301 + Brs_qq <= m_GameTime And m_GameTime <= 1080 + Brs_qq Then
                g.DrawString(Str(m_Gekituisuu), Family, Brsh, dp4)
            End If

            ' Box 3 grows from 7211 to 7220 about (275, 375).
            If 311 + Brs_qq <= m_GameTime And m_GameTime <= 320 + Brs_qq Then
                g.DrawImage(picKirokuHyou1_1.Image, CSng(275 - (280 / 20) * (m_GameTime - (311 + Brs_qq))), CSng((1) * (375 - (45 / 10) * (m_GameTime - (311 + Brs_qq)))), CSng((28 / 1) * (m_GameTime - (311 + Brs_qq))), (9) * (m_GameTime - (311 + Brs_qq)))
            End If
            ' Box 3 hold from 7221 to 7970.
            If 321 + Brs_qq <= m_GameTime And m_GameTime <= 1070 + Brs_qq Then
                g.DrawImage(picKirokuHyou1_1.Image, 135, 330, 280, 90)
            End If
            ' Box 3 shrinks from 7971 to 7980.
            If 1071 + Brs_qq <= m_GameTime And m_GameTime <= 1080 + Brs_qq Then
                g.DrawImage(picKirokuHyou1_1.Image, CSng(135 + (280 / 20) * (m_GameTime - (1071 + Brs_qq))), CSng(330 + (45 / 10) * (m_GameTime - (1071 + Brs_qq))), CSng(280 - (280 / 10) * (m_GameTime - (1071 + Brs_qq))), (90) - (9) * (m_GameTime - (1071 + Brs_qq)))
            End If
            ' The ITEM label shows from 7221 to 7970.
            If 321 + Brs_qq <= m_GameTime And m_GameTime <= 1070 + Brs_qq Then
                g.DrawString("ITEM : ", Family, Brsh, dp5)
            End If

            ' m_Itemusuu shows from 7241 to 7960.
            If 341 + Brs_qq <= m_GameTime And m_GameTime <= 1060 + Brs_qq Then
                g.DrawString(Str(m_Itemusuu), Family, Brsh, dp6)
            End If

            ' Box 4 grows from 7251 to 7260 about (275, 475).
            If 351 + Brs_qq <= m_GameTime And m_GameTime <= 360 + Brs_qq Then
                g.DrawImage(picKirokuHyou1_1.Image, CSng(275 - (280 / 20) * (m_GameTime - (351 + Brs_qq))), CSng((1) * (475 - (45 / 10) * (m_GameTime - (351 + Brs_qq)))), CSng((28 / 1) * (m_GameTime - (351 + Brs_qq))), (9) * (m_GameTime - (351 + Brs_qq)))
            End If
            ' Box 4 hold from 7261 to 7950.
            If 361 + Brs_qq <= m_GameTime And m_GameTime <= 1050 + Brs_qq Then
                g.DrawImage(picKirokuHyou1_1.Image, 135, 430, 280, 90)
            End If
            ' Box 4 shrinks from 7951 to 7960.
            If 1051 + Brs_qq <= m_GameTime And m_GameTime <= 1060 + Brs_qq Then
                g.DrawImage(picKirokuHyou1_1.Image, CSng(135 + (280 / 20) * (m_GameTime - (1051 + Brs_qq))), CSng(430 + (45 / 10) * (m_GameTime - (1051 + Brs_qq))), CSng(280 - (280 / 10) * (m_GameTime - (1051 + Brs_qq))), (90) - (9) * (m_GameTime - (1051 + Brs_qq)))
            End If
            ' The GAME TIME label shows from 7261 to 7950.
            If 361 + Brs_qq <= m_GameTime And m_GameTime <= 1050 + Brs_qq Then
                g.DrawString("GAME TIME : ", Family, Brsh, dp7)
            End If

            ' The last frame this value shows is 7940, where it reads 7940.
            If 381 + Brs_qq <= m_GameTime And m_GameTime <= 1040 + Brs_qq Then
                ' Shows the frame counter itself, so the number changes with m_GameTime while it
                ' is on screen. On its first frame, 7281, it reads 7281.
                g.DrawString(Str(m_GameTime), Family, Brsh, dp8)
            End If

            ' Box 5 grows from 7291 to 7300 about (275, 575).
            If 391 + Brs_qq <= m_GameTime And m_GameTime <= 400 + Brs_qq Then
                g.DrawImage(picKirokuHyou1_1.Image, CSng(275 - (280 / 20) * (m_GameTime - (391 + Brs_qq))), CSng((1) * (575 - (45 / 10) * (m_GameTime - (391 + Brs_qq)))), CSng((28 / 1) * (m_GameTime - (391 + Brs_qq))), (9) * (m_GameTime - (391 + Brs_qq)))
            End If
            ' Box 5 hold from 7301 to 7930.
            If 401 + Brs_qq <= m_GameTime And m_GameTime <= 1030 + Brs_qq Then
                g.DrawImage(picKirokuHyou1_1.Image, 135, 530, 280, 90)
            End If
            ' Box 5 shrinks from 7931 to 7940.
            If 1031 + Brs_qq <= m_GameTime And m_GameTime <= 1040 + Brs_qq Then
                g.DrawImage(picKirokuHyou1_1.Image, CSng(135 + (280 / 20) * (m_GameTime - (1031 + Brs_qq))), CSng(530 + (45 / 10) * (m_GameTime - (1031 + Brs_qq))), CSng(280 - (280 / 10) * (m_GameTime - (1031 + Brs_qq))), (90) - (9) * (m_GameTime - (1031 + Brs_qq)))
            End If
            ' The TOTAL label shows from 7301 to 7930.
            If 401 + Brs_qq <= m_GameTime And m_GameTime <= 1030 + Brs_qq Then
                g.DrawString("TOTAL : ", Family, Brsh, dp9)
            End If

            ' Shown from 7321 to 7920. Its m_GameTime part rises by 1 each frame, so with the
            ' other values fixed the total grows by 599 between its first and last frame.
            If 421 + Brs_qq <= m_GameTime And m_GameTime <= 1020 + Brs_qq Then
                ' TOTAL adds the four values shown above, with m_GameTime read live here as well.
                ' Example: a score of 10000, 50, 5 and frame 7321 give 17376.
                g.DrawString(Str(m_Score + m_Gekituisuu + m_Itemusuu + m_GameTime), Family, Brsh, dp_1)
            End If


        End If

        ' This applies from m_Back_No 7 upward, while the other closing parts need exactly 7.
        ' Brs_qq = 3990 places it at frames 8100 to 8320.
        If 7 <= m_Back_No Then
            Dim Brs_qq As Integer = 4110 - 120
            ' Grow from 8100 to 8119. The vertical centre is B480/2 as well, since (B480 - 548)/2
            ' + 274 equals B480/2.
            If 4110 + Brs_qq <= m_GameTime And m_GameTime <= 4129 + Brs_qq Then
                ' A 548 by 548 square growing 27.4 per frame about (B270/2, B480/2), since (B270 -
                ' 548)/2 + 274 equals B270/2. At frame 8119 it is 520.6 on each side.
                g.DrawImage(picComplete1_1.Image, New Rectangle(New Point((B270 - 548) / 2 + 548 / 2 - (548 / 40) * (m_GameTime - (4110 + Brs_qq)), (B480 - 548) / 2 + 548 / 2 - (548 / 40) * (m_GameTime - (4110 + Brs_qq))), New Size((548 / 20) * (m_GameTime - (4110 + Brs_qq)), (548 / 20) * (m_GameTime - (4110 + Brs_qq)))), New Rectangle(New Point(0, 0), New Size(548, 548)), GraphicsUnit.Pixel)
            End If
            ' Hold from 8120 to 8159.
            If 4130 + Brs_qq <= m_GameTime And m_GameTime <= 4169 + Brs_qq Then
                g.DrawImage(picComplete1_1.Image, New Rectangle(New Point((B270 - 548) / 2, (B480 - 548) / 2), New Size(548, 548)), New Rectangle(New Point(0, 0), New Size(548, 548)), GraphicsUnit.Pixel)
            End If
            ' Spin from 8160 to 8260.
            If 4170 + Brs_qq <= m_GameTime And m_GameTime <= 4270 + Brs_qq Then
                ' A fresh Matrix each frame, so the angle comes only from this frame's number.
                Dim mat As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix
                ' 3.6 degrees per frame over 101 frames, one full turn about the square's center.
                mat.RotateAt(3.6 * (m_GameTime - (4170 + Brs_qq)), New Point(B270 / 2, B480 / 2))
                ' This square has its own Graphics, so the turn stops with this With block.
                With Graphics.FromImage(CanvasWork)
                    .Transform = mat
                    .DrawImage(picComplete1_1.Image, New Rectangle(New Point((B270 - 548) / 2, (B480 - 548) / 2), New Size(548, 548)), New Rectangle(New Point(0, 0), New Size(548, 548)), GraphicsUnit.Pixel)
                    .Dispose()
                End With
            End If
            ' Hold from 8261 to 8300, after the full turn.
            If 4271 + Brs_qq <= m_GameTime And m_GameTime <= 4310 + Brs_qq Then
                g.DrawImage(picComplete1_1.Image, New Rectangle(New Point((B270 - 548) / 2, (B480 - 548) / 2), New Size(548, 548)), New Rectangle(New Point(0, 0), New Size(548, 548)), GraphicsUnit.Pixel)
            End If
            ' Shrink from 8301. At 8310, t = 9, the square is 301.4 px on each side before
            ' rounding.
            If 4311 + Brs_qq <= m_GameTime And m_GameTime <= 4330 + Brs_qq Then
                ' Shrinks 27.4 per frame while the corner moves in 13.7, keeping the square
                ' centered. The last drawn frame, 8320, is 27.4 square.
                g.DrawImage(picComplete1_1.Image, New Rectangle(New Point((B270 - 548) / 2 + (548 / 40) * (m_GameTime - (4311 + Brs_qq)), (B480 - 548) / 2 + (548 / 40) * (m_GameTime - (4311 + Brs_qq))), New Size(548 - (548 / 20) * (m_GameTime - (4311 + Brs_qq)), 548 - (548 / 20) * (m_GameTime - (4311 + Brs_qq)))), New Rectangle(New Point(0, 0), New Size(548, 548)), GraphicsUnit.Pixel)
            End If
        End If
        ' Releases g once every block has drawn. CanvasWork keeps all the overlays, and the bitmap
        ' itself is not disposed here.
        g.Dispose()
    End Sub

#End Region

End Class
