' Scrolls and draws a vertically repeating background built from up to four layers, each kept as a
' position and a step in Form fields. InitBack0_0_0 puts every layer at x = WG, y = 0, and
' InitData1_1 calls it before a fixed series of other Init routines. On each call, MoveBack0_0_0
' advances the layers chosen by m_Back_No by their step and wraps them at Field_Height. The
' Ptn_Draw methods read the same fields to paint strips of a picture onto a bitmap the caller
' supplies. A draw therefore shows whatever position the last MoveBack0_0_0 call left behind.
Option Strict Off
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Background positions are reset first, then the other Init routines run one after another in
    ''' the order listed; calling this again puts every background layer back at y = 0.
    ''' </summary>
    Public Sub InitData1_1()
        InitBack0_0_0()

        InitJiki1_1()
        InitJiki1_1Shot1_1()
        InitJiki1_1_Stb1_1_Shot1_1()
        InitJiki1_1_Bakuhatuen1_1_0()
        InitTeki1_1()
        InitTeki1_1_Bakuhatuen1_1_0()

        InitTeki1_1_C_V1_Val0_0_0()

        InitTeki1_1_C_V2_Val0_0_0()
        InitTeki1_1_C_V2_Val1_0_0()
        InitTeki1_1_C_V2_Val2_0_0()
        InitTeki1_1_C_V2_Val3_0_0()

        InitTeki1_1_V18_108_En_Val0_0_0()
        InitTeki1_1_V18_108_En_Val0_0_1()

        InitTeki1_1_V36_Val0_0_0()
        InitTeki1_1_V36_Val0_0_1()

        InitTeki1_1_CLR_V3_Val0_0_0()
        InitTeki1_1_CLR_V3_Val0_0_1()

        InitTeki1_1_LRS_V3_Val0_0_0()
        InitTeki1_1_LRS_V3_Val0_0_1()
        InitTeki1_1_LRS_V3_Val1_0_0()
        InitTeki1_1_LRS_V3_Val1_0_1()

        InitTeki1_1_CLR_V4_Val0_0_0()
        InitTeki1_1_CLR_V4_Val0_0_1()

        InitTeki1_1_A_V5_Val0_0_0()
        InitTeki1_1_A_V5_Val0_0_1()

        InitTeki1_1_YW_V2_Val0_0_0()
        InitTeki1_1_YW_V2_Val0_0_1()
        InitTeki1_1_YW_V2_Val0_0_2()
        InitTeki1_1_YW_V2_Val0_0_3()

        InitTeki1_1_BW_V2_Val0_0_0()
        InitTeki1_1_BW_V2_Val0_0_1()
        InitTeki1_1_BW_V2_Val0_0_2()
        InitTeki1_1_BW_V2_Val0_0_3()

    End Sub
    ''' <summary>
    ''' Puts all four layers at x = WG, y = 0. The Dy values 2, 4, 6 and 6 match the base steps
    ''' MoveBack0_0_0 uses at speed level 0. Every branch of MoveBack0_0_0 recomputes Dy before
    ''' adding it to Py, so these starting steps are never added to Py by the shown code.
    ''' </summary>
    Public Sub InitBack0_0_0()
        ' WG is both the start and the fixed x of every layer; MoveBack0_0_0 writes it back into
        ' Px on each move.
        ch_Back0_0_0_Px = WG
        ch_Back0_0_0_Py = 0
        ch_Back0_0_0_Dx = WG
        ch_Back0_0_0_Dy = 2

        ch_Back0_0_1_Px = WG
        ch_Back0_0_1_Py = 0
        ch_Back0_0_1_Dx = WG
        ch_Back0_0_1_Dy = 4

        ch_Back0_0_2_Px = WG
        ch_Back0_0_2_Py = 0
        ch_Back0_0_2_Dx = WG
        ch_Back0_0_2_Dy = 6

        ' The W0 layer starts with the same step as layer 2; both use a base of 6 in
        ' MoveBack0_0_0.
        ch_Back0_0_3_W0_Px = WG
        ch_Back0_0_3_W0_Py = 0
        ch_Back0_0_3_W0_Dx = WG
        ch_Back0_0_3_W0_Dy = 6
    End Sub
    ''' <summary>
    ''' Advances each layer that m_Back_No selects: layer 0 for values 0 to 5, layers 1 and 2 for 2
    ''' to 4, and the W0 layer only for 5. Any other value leaves every position unchanged, and
    ''' nothing moves while m_GameTime is below 1. The step is base + m_Back_Speed_Level, plus 0.02
    ''' for each tick past 2501 while m_GameTime is in 2501 to 6000.
    ''' </summary>
    Public Sub MoveBack0_0_0()
        ' m_Back_No 0 and 1 move only this layer; 5 moves it together with the W0 layer.
        If m_Back_No >= 0 And m_Back_No <= 5 Then
            If m_GameTime >= 1 Then
                ' Ramp window: at m_GameTime 3001 with speed level 0, Dy = 2 + 0.02 × 500 = 12; at
                ' 6000 it reaches 2 + 69.98 = 71.98, and at 6001 the else branch drops it straight
                ' back to 2 + level.
                If m_GameTime >= 2501 And m_GameTime <= 6000 Then
                    ch_Back0_0_0_Dx = WG
                    ch_Back0_0_0_Dy = 2 + m_Back_Speed_Level + 0.02 * (m_GameTime - 2501)
                    ' Dx was set to WG just above, so Px stays pinned at WG whatever either field
                    ' held before this call.
                    ch_Back0_0_0_Px = ch_Back0_0_0_Dx
                    ch_Back0_0_0_Py += ch_Back0_0_0_Dy
                    ' After each move, Py stays within 0 to Field_Height - 1. On reaching Field_Height it
                    ' restarts from exactly 0, not from the amount past Field_Height.
                    If ch_Back0_0_0_Py >= Field_Height Then
                        ch_Back0_0_0_Py = 0
                    End If
                Else
                    ch_Back0_0_0_Dx = WG
                    ' Outside the ramp window the step is flat: with speed level 1 this layer
                    ' moves 3 pixels per call.
                    ch_Back0_0_0_Dy = 2 + m_Back_Speed_Level
                    ch_Back0_0_0_Px = ch_Back0_0_0_Dx
                    ch_Back0_0_0_Py += ch_Back0_0_0_Dy
                    ' Same wrap as in the ramp branch. Each branch keeps its own copy of the
                    ' check, so a change to the wrap rule must be made in both.
                    If ch_Back0_0_0_Py >= Field_Height Then
                        ch_Back0_0_0_Py = 0
                    End If
                End If
            End If
        End If
        ' Layer 1 uses base step 4, so it always moves 2 pixels per call faster than layer 0.
        ' During the ramp both gain the same 0.02 per tick, so the gap stays at 2.
        If m_Back_No >= 2 And m_Back_No <= 4 Then
            If m_GameTime >= 1 Then
                If m_GameTime >= 2501 And m_GameTime <= 6000 Then
                    ch_Back0_0_1_Dx = WG
                    ch_Back0_0_1_Dy = 4 + m_Back_Speed_Level + 0.02 * (m_GameTime - 2501)
                    ch_Back0_0_1_Px = ch_Back0_0_1_Dx
                    ch_Back0_0_1_Py += ch_Back0_0_1_Dy
                    If ch_Back0_0_1_Py >= Field_Height Then
                        ch_Back0_0_1_Py = 0
                    End If
                Else
                    ch_Back0_0_1_Dx = WG
                    ch_Back0_0_1_Dy = 4 + m_Back_Speed_Level
                    ch_Back0_0_1_Px = ch_Back0_0_1_Dx
                    ch_Back0_0_1_Py += ch_Back0_0_1_Dy
                    If ch_Back0_0_1_Py >= Field_Height Then
                        ch_Back0_0_1_Py = 0
                    End If
                End If
            End If
        End If
        ' Layer 2 shares layer 1's gate on m_Back_No and the same ramp, but with base 6, which
        ' puts it 4 pixels per call ahead of layer 0.
        If m_Back_No >= 2 And m_Back_No <= 4 Then
            If m_GameTime >= 1 Then
                If m_GameTime >= 2501 And m_GameTime <= 6000 Then
                    ch_Back0_0_2_Dx = WG
                    ch_Back0_0_2_Dy = 6 + m_Back_Speed_Level + 0.02 * (m_GameTime - 2501)
                    ch_Back0_0_2_Px = ch_Back0_0_2_Dx
                    ch_Back0_0_2_Py += ch_Back0_0_2_Dy
                    If ch_Back0_0_2_Py >= Field_Height Then
                        ch_Back0_0_2_Py = 0
                    End If
                Else
                    ch_Back0_0_2_Dx = WG
                    ch_Back0_0_2_Dy = 6 + m_Back_Speed_Level
                    ch_Back0_0_2_Px = ch_Back0_0_2_Dx
                    ch_Back0_0_2_Py += ch_Back0_0_2_Dy
                    If ch_Back0_0_2_Py >= Field_Height Then
                        ch_Back0_0_2_Py = 0
                    End If
                End If
            End If
        End If
        ' The W0 layer moves only for m_Back_No 5, with the same base 6 as layer 2. For that
        ' value, the W0 layer and layer 0 are the only layers that move.
        If m_Back_No = 5 Then
            If m_GameTime >= 1 Then
                If m_GameTime >= 2501 And m_GameTime <= 6000 Then
                    ch_Back0_0_3_W0_Dx = WG
                    ch_Back0_0_3_W0_Dy = 6 + m_Back_Speed_Level + 0.02 * (m_GameTime - 2501)
                    ch_Back0_0_3_W0_Px = ch_Back0_0_3_W0_Dx
                    ch_Back0_0_3_W0_Py += ch_Back0_0_3_W0_Dy
                    If ch_Back0_0_3_W0_Py >= Field_Height Then
                        ch_Back0_0_3_W0_Py = 0
                    End If
                Else
                    ch_Back0_0_3_W0_Dx = WG
                    ch_Back0_0_3_W0_Dy = 6 + m_Back_Speed_Level
                    ch_Back0_0_3_W0_Px = ch_Back0_0_3_W0_Dx
                    ch_Back0_0_3_W0_Py += ch_Back0_0_3_W0_Dy
                    If ch_Back0_0_3_W0_Py >= Field_Height Then
                        ch_Back0_0_3_W0_Py = 0
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Paints layer 0 onto CanvasWork when m_Back_On is 1 and fills the play area with black
    ''' otherwise. The picture is cut into 320 by 360 tiles. Source x 0 and 320 become two columns
    ''' at Px and Px + 320, making a strip 640 wide, and source y 0 and 360 alternate down the rows.
    ''' Img needs at least 640 by 720 pixels for every tile to have source pixels.
    ''' </summary>
    Public Sub Ptn_DrawBack0_0_0(ByVal CanvasWork As Bitmap, ByVal Img As System.Drawing.Image)
        If m_Back_On = 1 Then
            Dim gWork As Graphics
            ' The Graphics is created for this call only and released at the end of the branch, so
            ' no drawing state carries over between calls.
            gWork = Graphics.FromImage(CanvasWork)
            ' The four rows sit at Py - 720, Py - 360, Py and Py + 360 and alternate the
            ' picture's top and bottom halves. The pattern therefore repeats every 720 pixels
            ' and covers Py - 720 to Py + 720. With Py between 0 and Field_Height - 1, the screen from
            ' 0 to Field_Height stays covered as long as Field_Height is at most 720.
            gWork.DrawImage(image:=Img,
            destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_0_Px, y:=ch_Back0_0_0_Py - 720), size:=New Size(width:=320, height:=360)),
            srcRect:=New Rectangle(location:=New Point(x:=0, y:=0), size:=New Size(width:=320, height:=360)),
            srcUnit:=GraphicsUnit.Pixel)
            ' Right half of the picture, placed directly beside the left half so the two tiles
            ' meet at Px + 320.
            gWork.DrawImage(image:=Img,
            destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_0_Px + 320, y:=ch_Back0_0_0_Py - 720), size:=New Size(width:=320, height:=360)),
            srcRect:=New Rectangle(location:=New Point(x:=320, y:=0), size:=New Size(width:=320, height:=360)),
            srcUnit:=GraphicsUnit.Pixel)

            gWork.DrawImage(image:=Img,
            destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_0_Px, y:=ch_Back0_0_0_Py - 360), size:=New Size(width:=320, height:=360)),
            srcRect:=New Rectangle(location:=New Point(x:=0, y:=360), size:=New Size(width:=320, height:=360)),
            srcUnit:=GraphicsUnit.Pixel)
            gWork.DrawImage(image:=Img,
            destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_0_Px + 320, y:=ch_Back0_0_0_Py - 360), size:=New Size(width:=320, height:=360)),
            srcRect:=New Rectangle(location:=New Point(x:=320, y:=360), size:=New Size(width:=320, height:=360)),
            srcUnit:=GraphicsUnit.Pixel)

            gWork.DrawImage(image:=Img,
            destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_0_Px, y:=ch_Back0_0_0_Py), size:=New Size(width:=320, height:=360)),
            srcRect:=New Rectangle(location:=New Point(x:=0, y:=0), size:=New Size(width:=320, height:=360)),
            srcUnit:=GraphicsUnit.Pixel)
            gWork.DrawImage(image:=Img,
            destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_0_Px + 320, y:=ch_Back0_0_0_Py), size:=New Size(width:=320, height:=360)),
            srcRect:=New Rectangle(location:=New Point(x:=320, y:=0), size:=New Size(width:=320, height:=360)),
            srcUnit:=GraphicsUnit.Pixel)

            ' The lowest row ends at Py + 720. With Py up to Field_Height - 1, part of it can fall
            ' below the bitmap, and GDI+ clips that part.
            gWork.DrawImage(image:=Img,
            destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_0_Px, y:=ch_Back0_0_0_Py + 360), size:=New Size(width:=320, height:=360)),
            srcRect:=New Rectangle(location:=New Point(x:=0, y:=360), size:=New Size(width:=320, height:=360)),
            srcUnit:=GraphicsUnit.Pixel)
            gWork.DrawImage(image:=Img,
            destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_0_Px + 320, y:=ch_Back0_0_0_Py + 360), size:=New Size(width:=320, height:=360)),
            srcRect:=New Rectangle(location:=New Point(x:=320, y:=360), size:=New Size(width:=320, height:=360)),
            srcUnit:=GraphicsUnit.Pixel)
            gWork.Dispose()
        Else
            ' The picture is not drawn in this branch, so Img is not read when m_Back_On is
            ' anything other than 1.
            Dim gWork As Graphics
            gWork = Graphics.FromImage(CanvasWork)
            ' Covers the same area as the picture, from WG across Field_Width and down Field_Height.
            gWork.FillRectangle(Brushes.Black, WG, 0, Field_Width, Field_Height)
            gWork.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Draws a 74-pixel-wide column centred in the play area, scrolling with layer 1's position and
    ''' using the same four-row pattern as the main picture. Only the leftmost 74 pixels of Img are
    ''' used, taken from source y 0 and 360, so Img needs at least 74 by 720 pixels.
    ''' </summary>
    Public Sub Ptn_DrawBack0_0_1_C_Bou(ByVal CanvasWork As Bitmap, ByVal Img As System.Drawing.Image)
        Dim gWork As Graphics
        gWork = Graphics.FromImage(CanvasWork)
        ' VB's / gives a Double, so the whole sum Px + offset is rounded when passed as x,
        ' with halves going to the even number. With Px = 0 and Field_Width = 400 the column starts
        ' at 163. With Field_Width = 401 the sum is 163.5, which becomes 164.
        gWork.DrawImage(image:=Img,
        destRect:=New Rectangle(New Point(x:=ch_Back0_0_1_Px + (Field_Width - 74) / 2, y:=ch_Back0_0_1_Py - 720), size:=New Size(width:=74, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=0), size:=New Size(width:=74, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)
        ' Every row uses the same centred x, so the four tiles form one unbroken vertical column
        ' from Py - 720 down to Py + 720.
        gWork.DrawImage(image:=Img,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_1_Px + (Field_Width - 74) / 2, y:=ch_Back0_0_1_Py - 360), size:=New Size(width:=74, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=360), size:=New Size(width:=74, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)

        gWork.DrawImage(image:=Img,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_1_Px + (Field_Width - 74) / 2, y:=ch_Back0_0_1_Py), size:=New Size(width:=74, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=0), size:=New Size(width:=74, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)
        gWork.DrawImage(image:=Img,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_1_Px + (Field_Width - 74) / 2, y:=ch_Back0_0_1_Py + 360), size:=New Size(width:=74, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=360), size:=New Size(width:=74, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)
        gWork.Dispose()
    End Sub
    ''' <summary>
    ''' Same centred column as Ptn_DrawBack0_0_1_C_Bou but 134 pixels wide; with Field_Width 400 its
    ''' left edge falls at Px + 133 and its right at Px + 267. It reads the ch_Back0_0_1 position,
    ''' so it scrolls only while MoveBack0_0_0 advances layer 1, which happens for m_Back_No 2 to 4.
    ''' </summary>
    Public Sub Ptn_DrawBack0_0_3_C_Bou(ByVal CanvasWork As Bitmap, ByVal Img As System.Drawing.Image)
        Dim gWork As Graphics
        gWork = Graphics.FromImage(CanvasWork)
        gWork.DrawImage(image:=Img,
        destRect:=New Rectangle(New Point(x:=ch_Back0_0_1_Px + (Field_Width - 134) / 2, y:=ch_Back0_0_1_Py - 720), size:=New Size(width:=134, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=0), size:=New Size(width:=134, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)
        gWork.DrawImage(image:=Img,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_1_Px + (Field_Width - 134) / 2, y:=ch_Back0_0_1_Py - 360), size:=New Size(width:=134, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=360), size:=New Size(width:=134, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)

        gWork.DrawImage(image:=Img,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_1_Px + (Field_Width - 134) / 2, y:=ch_Back0_0_1_Py), size:=New Size(width:=134, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=0), size:=New Size(width:=134, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)
        gWork.DrawImage(image:=Img,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_1_Px + (Field_Width - 134) / 2, y:=ch_Back0_0_1_Py + 360), size:=New Size(width:=134, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=360), size:=New Size(width:=134, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)
        gWork.Dispose()
    End Sub
    ''' <summary>
    ''' Draws a pair of 58-pixel walls: Img1 on the left edge at Px and Img2 on the right edge. Both
    ''' follow layer 2's position, so they scroll with base step 6. Each wall repeats the four-row
    ''' pattern using the first 58 columns of its own picture. With Field_Width 400, the right wall
    ''' spans Px + 342 to Px + 400.
    ''' </summary>
    Public Sub Ptn_DrawBack0_0_1_L_R_Bou(ByVal CanvasWork As Bitmap, ByVal Img1 As System.Drawing.Image, ByVal Img2 As System.Drawing.Image)
        Dim gWork As Graphics
        gWork = Graphics.FromImage(CanvasWork)
        gWork.DrawImage(image:=Img1,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_2_Px, y:=ch_Back0_0_2_Py - 720), size:=New Size(width:=58, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=0), size:=New Size(width:=58, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)
        gWork.DrawImage(image:=Img1,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_2_Px, y:=ch_Back0_0_2_Py - 360), size:=New Size(width:=58, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=360), size:=New Size(width:=58, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)

        ' Left wall rows use the same 720-pixel cycle as the other layers, so the seams fall at
        ' the same offsets from Py.
        gWork.DrawImage(image:=Img1,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_2_Px, y:=ch_Back0_0_2_Py), size:=New Size(width:=58, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=0), size:=New Size(width:=58, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)
        gWork.DrawImage(image:=Img1,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_2_Px, y:=ch_Back0_0_2_Py + 360), size:=New Size(width:=58, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=360), size:=New Size(width:=58, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)

        ' Px + Field_Width - 58 puts the right wall's right edge at exactly Px + Field_Width, the far side
        ' of the play area.
        gWork.DrawImage(image:=Img2,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_2_Px + Field_Width - 58, y:=ch_Back0_0_2_Py - 720), size:=New Size(width:=58, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=0), size:=New Size(width:=58, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)
        gWork.DrawImage(image:=Img2,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_2_Px + Field_Width - 58, y:=ch_Back0_0_2_Py - 360), size:=New Size(width:=58, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=360), size:=New Size(width:=58, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)

        gWork.DrawImage(image:=Img2,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_2_Px + Field_Width - 58, y:=ch_Back0_0_2_Py), size:=New Size(width:=58, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=0), size:=New Size(width:=58, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)
        gWork.DrawImage(image:=Img2,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_2_Px + Field_Width - 58, y:=ch_Back0_0_2_Py + 360), size:=New Size(width:=58, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=360), size:=New Size(width:=58, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)
        gWork.Dispose()
    End Sub
    ''' <summary>
    ''' Draws a 66-pixel wall pair set in 70 pixels from each side of the play area, following layer
    ''' 1 instead of layer 2. With Field_Width 400, the left wall covers Px + 70 to Px + 136 and the
    ''' right wall Px + 264 to Px + 330, leaving 128 pixels between them.
    ''' </summary>
    Public Sub Ptn_DrawBack0_0_2_L_R_Bou00(ByVal CanvasWork As Bitmap, ByVal Img1 As System.Drawing.Image, ByVal Img2 As System.Drawing.Image)
        Dim gWork As Graphics
        gWork = Graphics.FromImage(CanvasWork)
        gWork.DrawImage(image:=Img1,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_1_Px + 70, y:=ch_Back0_0_1_Py - 720), size:=New Size(width:=66, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=0), size:=New Size(width:=66, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)
        gWork.DrawImage(image:=Img1,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_1_Px + 70, y:=ch_Back0_0_1_Py - 360), size:=New Size(width:=66, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=360), size:=New Size(width:=66, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)

        gWork.DrawImage(image:=Img1,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_1_Px + 70, y:=ch_Back0_0_1_Py), size:=New Size(width:=66, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=0), size:=New Size(width:=66, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)
        gWork.DrawImage(image:=Img1,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_1_Px + 70, y:=ch_Back0_0_1_Py + 360), size:=New Size(width:=66, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=360), size:=New Size(width:=66, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)

        ' Mirrors the left inset: the right wall ends 70 pixels short of Px + Field_Width. Both the
        ' 66 and the 70 must match the values used for the left wall to keep the pair
        ' symmetric.
        gWork.DrawImage(image:=Img2,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_1_Px + Field_Width - 66 - 70, y:=ch_Back0_0_1_Py - 720), size:=New Size(width:=66, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=0), size:=New Size(width:=66, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)
        gWork.DrawImage(image:=Img2,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_1_Px + Field_Width - 66 - 70, y:=ch_Back0_0_1_Py - 360), size:=New Size(width:=66, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=360), size:=New Size(width:=66, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)

        gWork.DrawImage(image:=Img2,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_1_Px + Field_Width - 66 - 70, y:=ch_Back0_0_1_Py), size:=New Size(width:=66, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=0), size:=New Size(width:=66, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)
        gWork.DrawImage(image:=Img2,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_1_Px + Field_Width - 66 - 70, y:=ch_Back0_0_1_Py + 360), size:=New Size(width:=66, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=360), size:=New Size(width:=66, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)
        gWork.Dispose()
    End Sub
    ''' <summary>
    ''' Flush wall pair like Ptn_DrawBack0_0_1_L_R_Bou, but 62 pixels wide and following layer 2.
    ''' With Field_Width 400, the right wall starts at Px + 338 and the gap between the walls is 276
    ''' pixels.
    ''' </summary>
    Public Sub Ptn_DrawBack0_0_2_L_R_Bou0(ByVal CanvasWork As Bitmap, ByVal Img1 As System.Drawing.Image, ByVal Img2 As System.Drawing.Image)
        Dim gWork As Graphics
        gWork = Graphics.FromImage(CanvasWork)
        gWork.DrawImage(image:=Img1,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_2_Px, y:=ch_Back0_0_2_Py - 720), size:=New Size(width:=62, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=0), size:=New Size(width:=62, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)
        gWork.DrawImage(image:=Img1,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_2_Px, y:=ch_Back0_0_2_Py - 360), size:=New Size(width:=62, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=360), size:=New Size(width:=62, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)

        gWork.DrawImage(image:=Img1,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_2_Px, y:=ch_Back0_0_2_Py), size:=New Size(width:=62, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=0), size:=New Size(width:=62, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)
        gWork.DrawImage(image:=Img1,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_2_Px, y:=ch_Back0_0_2_Py + 360), size:=New Size(width:=62, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=360), size:=New Size(width:=62, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)

        ' Subtracting the same 62 used as the width keeps the right wall flush with Px +
        ' Field_Width; changing the width means changing this offset to match.
        gWork.DrawImage(image:=Img2,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_2_Px + Field_Width - 62, y:=ch_Back0_0_2_Py - 720), size:=New Size(width:=62, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=0), size:=New Size(width:=62, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)
        gWork.DrawImage(image:=Img2,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_2_Px + Field_Width - 62, y:=ch_Back0_0_2_Py - 360), size:=New Size(width:=62, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=360), size:=New Size(width:=62, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)

        gWork.DrawImage(image:=Img2,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_2_Px + Field_Width - 62, y:=ch_Back0_0_2_Py), size:=New Size(width:=62, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=0), size:=New Size(width:=62, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)
        gWork.DrawImage(image:=Img2,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_2_Px + Field_Width - 62, y:=ch_Back0_0_2_Py + 360), size:=New Size(width:=62, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=360), size:=New Size(width:=62, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)
        gWork.Dispose()
    End Sub
    ''' <summary>
    ''' Widest flush wall pair, 80 pixels each, again following layer 2. With Field_Width 400, the
    ''' walls leave 240 pixels open between Px + 80 and Px + 320.
    ''' </summary>
    Public Sub Ptn_DrawBack0_0_3_L_R_Bou(ByVal CanvasWork As Bitmap, ByVal Img1 As System.Drawing.Image, ByVal Img2 As System.Drawing.Image)
        Dim gWork As Graphics
        gWork = Graphics.FromImage(CanvasWork)
        ' Img1 supplies only its leftmost 80 columns, from source y 0 and 360, so it needs at
        ' least 80 by 720 pixels.
        gWork.DrawImage(image:=Img1,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_2_Px, y:=ch_Back0_0_2_Py - 720), size:=New Size(width:=80, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=0), size:=New Size(width:=80, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)
        gWork.DrawImage(image:=Img1,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_2_Px, y:=ch_Back0_0_2_Py - 360), size:=New Size(width:=80, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=360), size:=New Size(width:=80, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)

        gWork.DrawImage(image:=Img1,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_2_Px, y:=ch_Back0_0_2_Py), size:=New Size(width:=80, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=0), size:=New Size(width:=80, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)
        gWork.DrawImage(image:=Img1,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_2_Px, y:=ch_Back0_0_2_Py + 360), size:=New Size(width:=80, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=360), size:=New Size(width:=80, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)

        ' The 80 here must match the drawn width so the right wall stays flush with Px + Field_Width.
        gWork.DrawImage(image:=Img2,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_2_Px + Field_Width - 80, y:=ch_Back0_0_2_Py - 720), size:=New Size(width:=80, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=0), size:=New Size(width:=80, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)
        gWork.DrawImage(image:=Img2,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_2_Px + Field_Width - 80, y:=ch_Back0_0_2_Py - 360), size:=New Size(width:=80, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=360), size:=New Size(width:=80, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)

        gWork.DrawImage(image:=Img2,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_2_Px + Field_Width - 80, y:=ch_Back0_0_2_Py), size:=New Size(width:=80, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=0), size:=New Size(width:=80, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)
        gWork.DrawImage(image:=Img2,
        destRect:=New Rectangle(location:=New Point(x:=ch_Back0_0_2_Px + Field_Width - 80, y:=ch_Back0_0_2_Py + 360), size:=New Size(width:=80, height:=360)),
        srcRect:=New Rectangle(location:=New Point(x:=0, y:=360), size:=New Size(width:=80, height:=360)),
        srcUnit:=GraphicsUnit.Pixel)
        gWork.Dispose()
    End Sub

End Class
