' Paints one figure, picked by the index ti1_1 into the ch_Teki1_1_* arrays, onto the given
' bitmap. It stacks images from the form's picture boxes at offsets from that index's Px/Py
' position. Left/right pairs use mirrored offsets, and the Rt1_2 to Rt1_6 values widen the pose;
' each piece further out adds one more term, so it moves with every spread inside it. Rt1_7 and
' Rt1_8 set rotation angles, applied through separate Graphics objects that carry a RotateAt
' matrix, and BkfCnt1_1 scales the height of the stretched overlay images. Every draw paints over
' the bitmap, so the call order decides which piece ends up on top.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	
	'*****20210707_敵定義
	
	
	'敵1-1
	
	
	Public Sub Display_Ptn_Teki_56_No1(ByVal CanvasWork As System.Drawing.Bitmap, ByVal ti1_1 As Integer)
		
		
		'＜描画イベント＞
		
		'***手足体***
		
		'頭
		Dim Gra0 As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
		' Every draw reads the same index ti1_1 from the ch_Teki1_1_* arrays, so the caller must
		' pass an index that is valid for all of them. The pieces drawn here go down first and end
		' up underneath the rest.
		Gra0.DrawImage(PicSt1_Fbs0_1.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15), CInt(ch_Teki1_1_Py(ti1_1) - 15 + 11), 60, 80)
		' Mirrored pair: with Px = 100 and Rt1_2 = 10, this left copy lands at x = 100 - 45 - 8 =
		' 47 and the right copy on the next line at 100 + 15 + 8 = 123. Raising Rt1_2 pushes the
		' two apart symmetrically, and CInt rounds the Double result to the nearest integer.
		Gra0.DrawImage(PicSt1_Fbs0_2.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2(ti1_1)), CInt(ch_Teki1_1_Py(ti1_1) - 15 + 11 + 34), 60, 80)
		Gra0.DrawImage(PicSt1_Fbs0_2.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(ti1_1)), CInt(ch_Teki1_1_Py(ti1_1) - 15 + 11 + 34), 60, 80)
		' Height grows with BkfCnt1_1 while the top moves up by the same amount, so the bottom
		' edge stays at Py. With BkfCnt1_1 = 3 the image is 18 px tall and spans Py - 18 to Py.
		Gra0.DrawImage(PicSt1_Fbs0_0_Bkf00.Image, ch_Teki1_1_Px(ti1_1) + 3, ch_Teki1_1_Py(ti1_1) - 15 - 6 * ch_Teki1_1_BkfCnt1_1(ti1_1) + 15, 24, 6 * ch_Teki1_1_BkfCnt1_1(ti1_1))
		' Drawn after the stretched image above, so it covers any part of that image it overlaps.
		Gra0.DrawImage(PicSt1_Fbs0_0.Image, ch_Teki1_1_Px(ti1_1) - 10, ch_Teki1_1_Py(ti1_1) - 15, 50, 60)
		
		'肩
		Gra0.DrawImage(PicSt1_Fbs0_1.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 - 30 - 0.9 * ch_Teki1_1_Rt1_2(ti1_1) - 3.1 * ch_Teki1_1_Rt1_3(ti1_1)), CInt(ch_Teki1_1_Py(ti1_1) - 15 - 27 - 13), 60, 80)
		' These pieces add 3.1 * Rt1_3 to the 0.9 * Rt1_2 spread used by the pair drawn over them
		' next. They therefore separate faster than that pair as Rt1_3 grows.
		Gra0.DrawImage(PicSt1_Fbs0_1.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 + 30 + 0.9 * ch_Teki1_1_Rt1_2(ti1_1) + 3.1 * ch_Teki1_1_Rt1_3(ti1_1)), CInt(ch_Teki1_1_Py(ti1_1) - 15 - 27 - 13), 60, 80)
		Gra0.DrawImage(PicSt1_Fbs0_0.Image, CInt(ch_Teki1_1_Px(ti1_1) - 10 - 25 - 0.9 * ch_Teki1_1_Rt1_2(ti1_1)), CInt(ch_Teki1_1_Py(ti1_1) - 15 - 27), 50, 60)
		Gra0.DrawImage(PicSt1_Fbs0_0.Image, CInt(ch_Teki1_1_Px(ti1_1) - 10 + 25 + 0.9 * ch_Teki1_1_Rt1_2(ti1_1)), CInt(ch_Teki1_1_Py(ti1_1) - 15 - 27), 50, 60)
		
		'手首
		Dim Gra1 As System.Drawing.Graphics
		' A separate Graphics is needed because its Transform applies only to draws made through
		' that object. The shared Gra0 used for the other draws keeps the identity transform.
		Dim Mat1 As New System.Drawing.Drawing2D.Matrix()
		' The pivot x is the left edge of the 20-px-wide image below plus 10, which is its
		' horizontal centre. The pivot y, Py + 17, is its top edge, so the piece swings about its
		' top-centre by 2 * Rt1_8 degrees. GDI+ turns positive angles clockwise on screen because
		' y grows downward.
		Mat1.RotateAt(2 * ch_Teki1_1_Rt1_8(ti1_1), New Drawing.Point(CInt(ch_Teki1_1_Px(ti1_1) - 10 - 25 - 0.9 * ch_Teki1_1_Rt1_2(ti1_1) - 3.1 * ch_Teki1_1_Rt1_3(ti1_1) - 4 * ch_Teki1_1_Rt1_4(ti1_1) + 15 + 10), ch_Teki1_1_Py(ti1_1) - 15 - 27 - 13 - 27 + 99))
		Gra1 = System.Drawing.Graphics.FromImage(CanvasWork)
		Gra1.Transform = Mat1
		' This 50-px overlay is centred on the same pivot x and starts 180 px below the pivot,
		' inside the last 20 px of the 200-px piece, so the two rotate together. It is drawn first
		' so the long piece covers the overlap.
		Gra1.DrawImage(PicSt1_Fbs0_8_Vd00.Image, CInt(ch_Teki1_1_Px(ti1_1) - 10 - 25 - 0.9 * ch_Teki1_1_Rt1_2(ti1_1) - 3.1 * ch_Teki1_1_Rt1_3(ti1_1) - 4 * ch_Teki1_1_Rt1_4(ti1_1) + 15 - 15), ch_Teki1_1_Py(ti1_1) - 15 - 27 - 13 - 27 + 99 + 180, 50, 60 * ch_Teki1_1_BkfCnt1_1(ti1_1))
		Gra1.DrawImage(PicSt1_Fbs0_8.Image, CInt(ch_Teki1_1_Px(ti1_1) - 10 - 25 - 0.9 * ch_Teki1_1_Rt1_2(ti1_1) - 3.1 * ch_Teki1_1_Rt1_3(ti1_1) - 4 * ch_Teki1_1_Rt1_4(ti1_1) + 15), ch_Teki1_1_Py(ti1_1) - 15 - 27 - 13 - 27 + 99, 20, 200)
		Dim Gra2 As System.Drawing.Graphics
		Dim Mat2 As New System.Drawing.Drawing2D.Matrix()
		' Same construction with every spread term sign-flipped and the angle negated, so this
		' side swings as a mirror image of the other.
		Mat2.RotateAt(-2 * ch_Teki1_1_Rt1_8(ti1_1), New Drawing.Point(CInt(ch_Teki1_1_Px(ti1_1) - 10 + 25 + 0.9 * ch_Teki1_1_Rt1_2(ti1_1) + 3.1 * ch_Teki1_1_Rt1_3(ti1_1) + 4 * ch_Teki1_1_Rt1_4(ti1_1) + 15 + 10), ch_Teki1_1_Py(ti1_1) - 15 - 27 - 13 - 27 + 99))
		Gra2 = System.Drawing.Graphics.FromImage(CanvasWork)
		Gra2.Transform = Mat2
		Gra2.DrawImage(PicSt1_Fbs0_8_Vd00.Image, CInt(ch_Teki1_1_Px(ti1_1) - 10 + 25 + 0.9 * ch_Teki1_1_Rt1_2(ti1_1) + 3.1 * ch_Teki1_1_Rt1_3(ti1_1) + 4 * ch_Teki1_1_Rt1_4(ti1_1) + 15 - 15), ch_Teki1_1_Py(ti1_1) - 15 - 27 - 13 - 27 + 99 + 180, 50, 60 * ch_Teki1_1_BkfCnt1_1(ti1_1))
		Gra2.DrawImage(PicSt1_Fbs0_8.Image, CInt(ch_Teki1_1_Px(ti1_1) - 10 + 25 + 0.9 * ch_Teki1_1_Rt1_2(ti1_1) + 3.1 * ch_Teki1_1_Rt1_3(ti1_1) + 4 * ch_Teki1_1_Rt1_4(ti1_1) + 15), ch_Teki1_1_Py(ti1_1) - 15 - 27 - 13 - 27 + 99, 20, 200)
		
		'前腕
		Gra0.DrawImage(PicSt1_Fbs0_3.Image, CInt(ch_Teki1_1_Px(ti1_1) - 10 - 25 - 0.9 * ch_Teki1_1_Rt1_2(ti1_1) - 3.1 * ch_Teki1_1_Rt1_3(ti1_1) - 4 * ch_Teki1_1_Rt1_4(ti1_1)), CInt(ch_Teki1_1_Py(ti1_1) - 15 - 27 - 13 - 27), 50, 120)
		' Like the left copy above, this unrotated piece is drawn after the rotated ones. It spans
		' Py - 82 to Py + 38, so it covers their upper ends, which start at Py + 17.
		Gra0.DrawImage(PicSt1_Fbs0_3.Image, CInt(ch_Teki1_1_Px(ti1_1) - 10 + 25 + 0.9 * ch_Teki1_1_Rt1_2(ti1_1) + 3.1 * ch_Teki1_1_Rt1_3(ti1_1) + 4 * ch_Teki1_1_Rt1_4(ti1_1)), CInt(ch_Teki1_1_Py(ti1_1) - 15 - 27 - 13 - 27), 50, 120)
		
		'足首	回転率　右足
		
		Dim Gra3 As System.Drawing.Graphics
		Dim Mat3 As New System.Drawing.Drawing2D.Matrix()
		' Same top-centre pivot scheme: base + 40 (base = Px - 65 - spread terms) is the centre of
		' the 30-px image drawn at base + 25, and Py + 45 is its top. The angle is 3 * Rt1_7, and
		' the x offset adds Rt1_2 through Rt1_6.
		Mat3.RotateAt(3 * ch_Teki1_1_Rt1_7(ti1_1), New Drawing.Point(CInt(ch_Teki1_1_Px(ti1_1) - 25 - 40 - 0.9 * ch_Teki1_1_Rt1_2(ti1_1) - 3.1 * ch_Teki1_1_Rt1_3(ti1_1) - 4 * ch_Teki1_1_Rt1_4(ti1_1) - 2 * ch_Teki1_1_Rt1_5(ti1_1) - 4 * ch_Teki1_1_Rt1_6(ti1_1) + 25 + 15), ch_Teki1_1_Py(ti1_1) - 15 - 27 - 13 - 27 - 27 + 38 + 116))
		Gra3 = System.Drawing.Graphics.FromImage(CanvasWork)
		Gra3.Transform = Mat3
		' Starts 240 px below the pivot, inside the last 20 px of the 260-px piece, and is 80 *
		' BkfCnt1_1 px tall. It is drawn first so the next piece covers the overlap.
		Gra3.DrawImage(PicSt1_Fbs0_9_Vd00.Image, CInt(ch_Teki1_1_Px(ti1_1) - 25 - 40 - 0.9 * ch_Teki1_1_Rt1_2(ti1_1) - 3.1 * ch_Teki1_1_Rt1_3(ti1_1) - 4 * ch_Teki1_1_Rt1_4(ti1_1) - 2 * ch_Teki1_1_Rt1_5(ti1_1) - 4 * ch_Teki1_1_Rt1_6(ti1_1) + 25 - 10), ch_Teki1_1_Py(ti1_1) - 15 - 27 - 13 - 27 - 27 + 38 + 116 + 240, 50, 80 * ch_Teki1_1_BkfCnt1_1(ti1_1))
		Gra3.DrawImage(PicSt1_Fbs0_9.Image, CInt(ch_Teki1_1_Px(ti1_1) - 25 - 40 - 0.9 * ch_Teki1_1_Rt1_2(ti1_1) - 3.1 * ch_Teki1_1_Rt1_3(ti1_1) - 4 * ch_Teki1_1_Rt1_4(ti1_1) - 2 * ch_Teki1_1_Rt1_5(ti1_1) - 4 * ch_Teki1_1_Rt1_6(ti1_1) + 25), ch_Teki1_1_Py(ti1_1) - 15 - 27 - 13 - 27 - 27 + 38 + 116, 30, 260)
		
		Dim Gra4 As System.Drawing.Graphics
		Dim Mat4 As New System.Drawing.Drawing2D.Matrix()
		Mat4.RotateAt(-3 * ch_Teki1_1_Rt1_7(ti1_1), New Drawing.Point(CInt(ch_Teki1_1_Px(ti1_1) - 25 + 40 + 0.9 * ch_Teki1_1_Rt1_2(ti1_1) + 3.1 * ch_Teki1_1_Rt1_3(ti1_1) + 4 * ch_Teki1_1_Rt1_4(ti1_1) + 2 * ch_Teki1_1_Rt1_5(ti1_1) + 4 * ch_Teki1_1_Rt1_6(ti1_1) + 25 + 15), ch_Teki1_1_Py(ti1_1) - 15 - 27 - 13 - 27 - 27 + 38 + 116))
		Gra4 = System.Drawing.Graphics.FromImage(CanvasWork)
		Gra4.Transform = Mat4
		Gra4.DrawImage(PicSt1_Fbs0_9_Vd00.Image, CInt(ch_Teki1_1_Px(ti1_1) - 25 + 40 + 0.9 * ch_Teki1_1_Rt1_2(ti1_1) + 3.1 * ch_Teki1_1_Rt1_3(ti1_1) + 4 * ch_Teki1_1_Rt1_4(ti1_1) + 2 * ch_Teki1_1_Rt1_5(ti1_1) + 4 * ch_Teki1_1_Rt1_6(ti1_1) + 25 - 10), ch_Teki1_1_Py(ti1_1) - 15 - 27 - 13 - 27 - 27 + 38 + 116 + 240, 50, 80 * ch_Teki1_1_BkfCnt1_1(ti1_1))
		Gra4.DrawImage(PicSt1_Fbs0_9.Image, CInt(ch_Teki1_1_Px(ti1_1) - 25 + 40 + 0.9 * ch_Teki1_1_Rt1_2(ti1_1) + 3.1 * ch_Teki1_1_Rt1_3(ti1_1) + 4 * ch_Teki1_1_Rt1_4(ti1_1) + 2 * ch_Teki1_1_Rt1_5(ti1_1) + 4 * ch_Teki1_1_Rt1_6(ti1_1) + 25), ch_Teki1_1_Py(ti1_1) - 15 - 27 - 13 - 27 - 27 + 38 + 116, 30, 260)
		
		'膝
		Gra0.DrawImage(PicSt1_Fbs0_7.Image, CInt(ch_Teki1_1_Px(ti1_1) - 25 - 40 - 0.9 * ch_Teki1_1_Rt1_2(ti1_1) - 3.1 * ch_Teki1_1_Rt1_3(ti1_1) - 4 * ch_Teki1_1_Rt1_4(ti1_1) - 2 * ch_Teki1_1_Rt1_5(ti1_1) - 4 * ch_Teki1_1_Rt1_6(ti1_1)), ch_Teki1_1_Py(ti1_1) - 15 - 27 - 13 - 27 - 27 + 38, 80, 160)
		' These 80x160 pieces are centred on the pivot x (base + 40) and span Py - 71 to Py + 89.
		' Drawn after the rotated pair, they cover the top 44 px of each rotated piece.
		Gra0.DrawImage(PicSt1_Fbs0_7.Image, CInt(ch_Teki1_1_Px(ti1_1) - 25 + 40 + 0.9 * ch_Teki1_1_Rt1_2(ti1_1) + 3.1 * ch_Teki1_1_Rt1_3(ti1_1) + 4 * ch_Teki1_1_Rt1_4(ti1_1) + 2 * ch_Teki1_1_Rt1_5(ti1_1) + 4 * ch_Teki1_1_Rt1_6(ti1_1)), ch_Teki1_1_Py(ti1_1) - 15 - 27 - 13 - 27 - 27 + 38, 80, 160)
		
		'大腿
		Gra0.DrawImage(PicSt1_Fbs0_5.Image, CInt(ch_Teki1_1_Px(ti1_1) - 85 - 100 - 0.9 * ch_Teki1_1_Rt1_2(ti1_1) - 3.1 * ch_Teki1_1_Rt1_3(ti1_1) - 4 * ch_Teki1_1_Rt1_4(ti1_1) - 2 * ch_Teki1_1_Rt1_5(ti1_1)), ch_Teki1_1_Py(ti1_1) - 15 - 27 - 13 - 27 - 27, 200, 80)
		' Left and right use different images here, each 200 px wide. With all Rt values at zero,
		' the left one spans Px - 185 to Px + 15, exactly where the right one starts.
		Gra0.DrawImage(PicSt1_Fbs0_6.Image, CInt(ch_Teki1_1_Px(ti1_1) - 85 + 100 + 0.9 * ch_Teki1_1_Rt1_2(ti1_1) + 3.1 * ch_Teki1_1_Rt1_3(ti1_1) + 4 * ch_Teki1_1_Rt1_4(ti1_1) + 2 * ch_Teki1_1_Rt1_5(ti1_1)), ch_Teki1_1_Py(ti1_1) - 15 - 27 - 13 - 27 - 27, 200, 80)
		
		'松明
		
		'左足
		Dim Gra5 As System.Drawing.Graphics
		Dim Mat5 As New System.Drawing.Drawing2D.Matrix()
		' The pivot is at base + 46, Py - 137, where base = Px - 65 - 0.7 * Rt1_2. The 24-px image
		' below is centred at base + 40, so it turns about a point 6 px right of its centre, on
		' its bottom edge.
		Mat5.RotateAt(-20, New Drawing.Point(CInt(ch_Teki1_1_Px(ti1_1) - 25 - 40 - 0.7 * ch_Teki1_1_Rt1_2(ti1_1) + 28 + 18), ch_Teki1_1_Py(ti1_1) - 15 - 27 - 130 + 35))
		Gra5 = System.Drawing.Graphics.FromImage(CanvasWork)
		Gra5.Transform = Mat5
		' The height is 16 * BkfCnt1_1, and the top is raised by the same amount, which keeps the
		' bottom edge on the pivot. For example, BkfCnt1_1 = 2 gives a 32-px image from Py - 169
		' to Py - 137.
		Gra5.DrawImage(PicSt1_Fbs0_4_Bkf01.Image, CInt(ch_Teki1_1_Px(ti1_1) - 25 - 40 - 0.7 * ch_Teki1_1_Rt1_2(ti1_1) + 28), ch_Teki1_1_Py(ti1_1) - 15 - 27 - 130 + 35 - 16 * ch_Teki1_1_BkfCnt1_1(ti1_1), 24, 16 * ch_Teki1_1_BkfCnt1_1(ti1_1))
		
		Dim Gra6 As System.Drawing.Graphics
		Dim Mat6 As New System.Drawing.Drawing2D.Matrix()
		' A second copy of the same image about the same pivot at +20 degrees, so with the -20
		' copy it forms a symmetric fan.
		Mat6.RotateAt(20, New Drawing.Point(CInt(ch_Teki1_1_Px(ti1_1) - 25 - 40 - 0.7 * ch_Teki1_1_Rt1_2(ti1_1) + 28 + 18), ch_Teki1_1_Py(ti1_1) - 15 - 27 - 130 + 35))
		Gra6 = System.Drawing.Graphics.FromImage(CanvasWork)
		Gra6.Transform = Mat6
		Gra6.DrawImage(PicSt1_Fbs0_4_Bkf01.Image, CInt(ch_Teki1_1_Px(ti1_1) - 25 - 40 - 0.7 * ch_Teki1_1_Rt1_2(ti1_1) + 28), ch_Teki1_1_Py(ti1_1) - 15 - 27 - 130 + 35 - 16 * ch_Teki1_1_BkfCnt1_1(ti1_1), 24, 16 * ch_Teki1_1_BkfCnt1_1(ti1_1))
		
		' This unrotated copy is drawn after the fanned pair, so it sits on top of them. It is 36
		' px wide from base + 22, which puts its centre at base + 40 like theirs, and its bottom
		' edge is also at Py - 137.
		Gra0.DrawImage(PicSt1_Fbs0_4_Bkf00.Image, CInt(ch_Teki1_1_Px(ti1_1) - 25 - 40 - 0.7 * ch_Teki1_1_Rt1_2(ti1_1) + 22), ch_Teki1_1_Py(ti1_1) - 15 - 27 - 130 + 35 - 22 * ch_Teki1_1_BkfCnt1_1(ti1_1), 36, 22 * ch_Teki1_1_BkfCnt1_1(ti1_1))
		
		' Drawn last on this side, spanning Py - 172 to Py - 12, so it covers the lowest 35 px of
		' the three images above.
		Gra0.DrawImage(PicSt1_Fbs0_4.Image, CInt(ch_Teki1_1_Px(ti1_1) - 25 - 40 - 0.7 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 15 - 27 - 130, 80, 160)
		
		'右足
		Dim Gra7 As System.Drawing.Graphics
		Dim Mat7 As New System.Drawing.Drawing2D.Matrix()
		' Repeats the fan with the spread sign flipped, but the +28 and +46 offsets are still
		' added rather than mirrored, and the angles come as +20 then -20.
		Mat7.RotateAt(20, New Drawing.Point(CInt(ch_Teki1_1_Px(ti1_1) - 25 + 40 + 0.7 * ch_Teki1_1_Rt1_2(ti1_1) + 28 + 18), ch_Teki1_1_Py(ti1_1) - 15 - 27 - 130 + 35))
		Gra7 = System.Drawing.Graphics.FromImage(CanvasWork)
		Gra7.Transform = Mat7
		Gra7.DrawImage(PicSt1_Fbs0_4_Bkf01.Image, CInt(ch_Teki1_1_Px(ti1_1) - 25 + 40 + 0.7 * ch_Teki1_1_Rt1_2(ti1_1) + 28), ch_Teki1_1_Py(ti1_1) - 15 - 27 - 130 + 35 - 16 * ch_Teki1_1_BkfCnt1_1(ti1_1), 24, 16 * ch_Teki1_1_BkfCnt1_1(ti1_1))
		
		Dim Gra8 As System.Drawing.Graphics
		Dim Mat8 As New System.Drawing.Drawing2D.Matrix()
		Mat8.RotateAt(-20, New Drawing.Point(CInt(ch_Teki1_1_Px(ti1_1) - 25 + 40 + 0.7 * ch_Teki1_1_Rt1_2(ti1_1) + 28 + 18), ch_Teki1_1_Py(ti1_1) - 15 - 27 - 130 + 35))
		Gra8 = System.Drawing.Graphics.FromImage(CanvasWork)
		Gra8.Transform = Mat8
		Gra8.DrawImage(PicSt1_Fbs0_4_Bkf01.Image, CInt(ch_Teki1_1_Px(ti1_1) - 25 + 40 + 0.7 * ch_Teki1_1_Rt1_2(ti1_1) + 28), ch_Teki1_1_Py(ti1_1) - 15 - 27 - 130 + 35 - 16 * ch_Teki1_1_BkfCnt1_1(ti1_1), 24, 16 * ch_Teki1_1_BkfCnt1_1(ti1_1))
		
		Gra0.DrawImage(PicSt1_Fbs0_4_Bkf00.Image, CInt(ch_Teki1_1_Px(ti1_1) - 25 + 40 + 0.7 * ch_Teki1_1_Rt1_2(ti1_1) + 22), ch_Teki1_1_Py(ti1_1) - 15 - 27 - 130 + 35 - 22 * ch_Teki1_1_BkfCnt1_1(ti1_1), 36, 22 * ch_Teki1_1_BkfCnt1_1(ti1_1))
		
		Gra0.DrawImage(PicSt1_Fbs0_4.Image, CInt(ch_Teki1_1_Px(ti1_1) - 25 + 40 + 0.7 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 15 - 27 - 130, 80, 160)
		
		' All drawing is done by this point. Disposing releases each Graphics object's native
		' resources, and the bitmap they drew into stays with the caller.
		Gra0.Dispose()
		Gra1.Dispose()
		Gra2.Dispose()
		Gra3.Dispose()
		Gra4.Dispose()
		Gra5.Dispose()
		Gra6.Dispose()
		Gra7.Dispose()
		Gra8.Dispose()
		
		' The matrices are released only after every Graphics object that used them has been
		' disposed.
		Mat1.Dispose()
		Mat2.Dispose()
		Mat3.Dispose()
		Mat4.Dispose()
		Mat5.Dispose()
		Mat6.Dispose()
		Mat7.Dispose()
		Mat8.Dispose()
	End Sub
End Class
