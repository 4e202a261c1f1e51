' Manages two pools of per-frame game objects on the form: enemy slots, and fragment shots that
' burst out of each enemy. Enemy state is kept in parallel arrays indexed by slot. Fragment state
' is kept in three-dimensional arrays indexed by enemy, shot group and fragment count. All of
' these arrays are shared fields of the form. InitTeki1_1 and InitJiki1_1_Stb1_1_Shot1_1 park
' every slot, PutTeki1_1p activates a free enemy slot, MoveJiki1_1_Stb1_1_Shot1_1 launches and
' advances fragments, and Display_Jiki1_1_Stb1_1_Shot1_1 draws the active fragments onto a bitmap.
' Move reads the enemy position arrays, so a fragment launches from wherever its enemy stands in
' that frame.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub InitJiki1_1_Stb1_1_Shot1_1()
        Dim ch_Jiki1_1_Stb1 As Integer         'Jiki1_1の種類
        Dim ch_Jiki1_1_Shot1 As Integer        'Jiki1_1のショット数
        Dim ch_Jiki1_1_Shot_Cnt1 As Integer    'Jiki1_1ショット発射個数
        ' Parks every fragment far off screen with zero velocity and Active = 0, so the next Move
        ' call can launch it as soon as its trigger flag is 1. The outer loop runs up to
        ' ch_Teki1_1_MAX, so the first dimension of the fragment arrays follows the enemy count.
        For ch_Jiki1_1_Stb1 = 0 To ch_Teki1_1_MAX
            For ch_Jiki1_1_Shot1 = 0 To ch_Jiki1_1_Shot1_1_MAX
                For ch_Jiki1_1_Shot_Cnt1 = 0 To ch_Jiki1_1_Stb1_1_Shot1_1_MAX
                    ch_Jiki1_1_Stb1_1_Shot1_1_Px(ch_Jiki1_1_Stb1, ch_Jiki1_1_Shot1, ch_Jiki1_1_Shot_Cnt1) = -2550
                    ch_Jiki1_1_Stb1_1_Shot1_1_Py(ch_Jiki1_1_Stb1, ch_Jiki1_1_Shot1, ch_Jiki1_1_Shot_Cnt1) = -3550
                    ch_Jiki1_1_Stb1_1_Shot1_1_Dx(ch_Jiki1_1_Stb1, ch_Jiki1_1_Shot1, ch_Jiki1_1_Shot_Cnt1) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_1_Dy(ch_Jiki1_1_Stb1, ch_Jiki1_1_Shot1, ch_Jiki1_1_Shot_Cnt1) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_1_Active(ch_Jiki1_1_Stb1, ch_Jiki1_1_Shot1, ch_Jiki1_1_Shot_Cnt1) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_1_Sxyct(ch_Jiki1_1_Stb1, ch_Jiki1_1_Shot1, ch_Jiki1_1_Shot_Cnt1) = 0
                Next ch_Jiki1_1_Shot_Cnt1
            Next ch_Jiki1_1_Shot1
        Next ch_Jiki1_1_Stb1
    End Sub
    Public Sub MoveJiki1_1_Stb1_1_Shot1_1()
        ' A new Random is built on each call, and every fragment launched in that call draws its
        ' velocity from it.
        Dim rnd As New Random
        Dim ch_Jiki1_1_Stb1 As Integer         'Jiki1_1の種類
        Dim ch_Jiki1_1_Shot1 As Integer        'Jiki1_1のショット数
        Dim ch_Jiki1_1_Shot_Cnt1 As Integer    'Jiki1_1ショット発射個数

        For ch_Jiki1_1_Stb1 = 0 To ch_Teki1_1_MAX
            For ch_Jiki1_1_Shot1 = 0 To ch_Jiki1_1_Shot1_1_MAX
                For ch_Jiki1_1_Shot_Cnt1 = 0 To ch_Jiki1_1_Stb1_1_Shot1_1_MAX
                    'ch_Jiki1_1_Active = 0で、ch_Jiki1_1_Shot1_1_Stbが1なら、発射する
                    If ch_Jiki1_1_Stb1_1_Shot1_1_Active(ch_Jiki1_1_Stb1, ch_Jiki1_1_Shot1, ch_Jiki1_1_Shot_Cnt1) = 0 And _
                        ch_Jiki1_1_Shot1_1_Stb(ch_Jiki1_1_Shot1, ch_Jiki1_1_Stb1) = 1 Then
                        ' A new fragment starts 15 pixels right of and 15 pixels below the enemy's
                        ' stored position.
                        ch_Jiki1_1_Stb1_1_Shot1_1_Px(ch_Jiki1_1_Stb1, ch_Jiki1_1_Shot1, ch_Jiki1_1_Shot_Cnt1) = ch_Teki1_1_Px(ch_Jiki1_1_Stb1) + 15
                        ch_Jiki1_1_Stb1_1_Shot1_1_Py(ch_Jiki1_1_Stb1, ch_Jiki1_1_Shot1, ch_Jiki1_1_Shot_Cnt1) = ch_Teki1_1_Py(ch_Jiki1_1_Stb1) + 15
                        ' Each Next(20) yields 0 to 19, so each component ranges from -23 to 15
                        ' and leans toward up and left; for example 12 - 5 - 4 gives 3.
                        ch_Jiki1_1_Stb1_1_Shot1_1_Dx(ch_Jiki1_1_Stb1, ch_Jiki1_1_Shot1, ch_Jiki1_1_Shot_Cnt1) = rnd.Next(20) - rnd.Next(20) - 4
                        ch_Jiki1_1_Stb1_1_Shot1_1_Dy(ch_Jiki1_1_Stb1, ch_Jiki1_1_Shot1, ch_Jiki1_1_Shot_Cnt1) = rnd.Next(20) - rnd.Next(20) - 4
                        ' Setting Active here lets the block below act in the same pass, so the
                        ' fragment already moves one step on its launch frame.
                        ch_Jiki1_1_Stb1_1_Shot1_1_Active(ch_Jiki1_1_Stb1, ch_Jiki1_1_Shot1, ch_Jiki1_1_Shot_Cnt1) = 1
                        ch_Jiki1_1_Stb1_1_Shot1_1_Sxyct(ch_Jiki1_1_Stb1, ch_Jiki1_1_Shot1, ch_Jiki1_1_Shot_Cnt1) = 0
                    End If

                    'ch_Jiki1_1_Active = 1で、その後の処理
                    If ch_Jiki1_1_Stb1_1_Shot1_1_Active(ch_Jiki1_1_Stb1, ch_Jiki1_1_Shot1, ch_Jiki1_1_Shot_Cnt1) = 1 Then
                        ch_Jiki1_1_Stb1_1_Shot1_1_Px(ch_Jiki1_1_Stb1, ch_Jiki1_1_Shot1, ch_Jiki1_1_Shot_Cnt1) += ch_Jiki1_1_Stb1_1_Shot1_1_Dx(ch_Jiki1_1_Stb1, ch_Jiki1_1_Shot1, ch_Jiki1_1_Shot_Cnt1)
                        ch_Jiki1_1_Stb1_1_Shot1_1_Py(ch_Jiki1_1_Stb1, ch_Jiki1_1_Shot1, ch_Jiki1_1_Shot_Cnt1) += ch_Jiki1_1_Stb1_1_Shot1_1_Dy(ch_Jiki1_1_Stb1, ch_Jiki1_1_Shot1, ch_Jiki1_1_Shot_Cnt1)

                        ' A zero component is replaced only after this frame's step. A fragment
                        ' that drew 4 - 0 - 4 = 0 stays in place for one frame and then moves 20
                        ' pixels per frame in the negative direction.
                        If ch_Jiki1_1_Stb1_1_Shot1_1_Dx(ch_Jiki1_1_Stb1, ch_Jiki1_1_Shot1, ch_Jiki1_1_Shot_Cnt1) = 0 Then
                            ch_Jiki1_1_Stb1_1_Shot1_1_Dx(ch_Jiki1_1_Stb1, ch_Jiki1_1_Shot1, ch_Jiki1_1_Shot_Cnt1) = -20
                        End If
                        If ch_Jiki1_1_Stb1_1_Shot1_1_Dy(ch_Jiki1_1_Stb1, ch_Jiki1_1_Shot1, ch_Jiki1_1_Shot_Cnt1) = 0 Then
                            ch_Jiki1_1_Stb1_1_Shot1_1_Dy(ch_Jiki1_1_Stb1, ch_Jiki1_1_Shot1, ch_Jiki1_1_Shot_Cnt1) = -20
                        End If


                        ' A fragment is retired once it is 100 pixels beyond any edge of the
                        ' WG1366 by HG768 area; for example Px of -100 or less, or WG1366 + 100 or
                        ' more.
                        If ch_Jiki1_1_Stb1_1_Shot1_1_Px(ch_Jiki1_1_Stb1, ch_Jiki1_1_Shot1, ch_Jiki1_1_Shot_Cnt1) <= -100 Or _
                            ch_Jiki1_1_Stb1_1_Shot1_1_Px(ch_Jiki1_1_Stb1, ch_Jiki1_1_Shot1, ch_Jiki1_1_Shot_Cnt1) >= WG1366 + 100 Or _
                            ch_Jiki1_1_Stb1_1_Shot1_1_Py(ch_Jiki1_1_Stb1, ch_Jiki1_1_Shot1, ch_Jiki1_1_Shot_Cnt1) <= -100 Or _
                            ch_Jiki1_1_Stb1_1_Shot1_1_Py(ch_Jiki1_1_Stb1, ch_Jiki1_1_Shot1, ch_Jiki1_1_Shot_Cnt1) >= HG768 + 100 Then
                            ch_Jiki1_1_Stb1_1_Shot1_1_Px(ch_Jiki1_1_Stb1, ch_Jiki1_1_Shot1, ch_Jiki1_1_Shot_Cnt1) = -2550
                            ch_Jiki1_1_Stb1_1_Shot1_1_Py(ch_Jiki1_1_Stb1, ch_Jiki1_1_Shot1, ch_Jiki1_1_Shot_Cnt1) = -3550

                            ' The trigger flag is shared by every fragment of this enemy and shot
                            ' group. Fragments still in flight keep moving, but no parked fragment
                            ' of the group relaunches until the flag is set to 1 again. This array
                            ' is indexed shot group first and enemy second.
                            ch_Jiki1_1_Shot1_1_Stb(ch_Jiki1_1_Shot1, ch_Jiki1_1_Stb1) = 0
                            ch_Jiki1_1_Stb1_1_Shot1_1_Active(ch_Jiki1_1_Stb1, ch_Jiki1_1_Shot1, ch_Jiki1_1_Shot_Cnt1) = 0
                        End If
                    End If 'ch_Jiki1_1_Stb1_1_Shot1_1_Active = 1の終端
                Next ch_Jiki1_1_Shot_Cnt1
            Next ch_Jiki1_1_Shot1
        Next ch_Jiki1_1_Stb1
    End Sub
    Public Sub Display_Jiki1_1_Stb1_1_Shot1_1(ByVal CanvasWork As Bitmap)
        Dim ch_Jiki1_1_Stb1 As Integer         'Jiki1_1の種類
        Dim ch_Jiki1_1_Shot1 As Integer        'Jiki1_1のショット数
        Dim ch_Jiki1_1_Shot_Cnt1 As Integer    'Jiki1_1ショット発射個数

        For ch_Jiki1_1_Stb1 = 0 To ch_Teki1_1_MAX
            For ch_Jiki1_1_Shot1 = 0 To ch_Jiki1_1_Shot1_1_MAX
                For ch_Jiki1_1_Shot_Cnt1 = 0 To ch_Jiki1_1_Stb1_1_Shot1_1_MAX
                    ' Only active fragments are drawn, and each one gets its own Graphics on the
                    ' canvas, which is disposed straight after drawing.
                    If ch_Jiki1_1_Stb1_1_Shot1_1_Active(ch_Jiki1_1_Stb1, ch_Jiki1_1_Shot1, ch_Jiki1_1_Shot_Cnt1) = 1 Then
                        Dim gra As Graphics = Graphics.FromImage(CanvasWork)
                        ' The 8 by 8 destination is centred on the fragment position. The source
                        ' column is chosen by fragment count, so count 3 copies pixels 24 to 31 of
                        ' the strip in PicHahenen_0_7.
                        gra.DrawImage(Me.PicHahenen_0_7.Image, New Rectangle(New Point(ch_Jiki1_1_Stb1_1_Shot1_1_Px(ch_Jiki1_1_Stb1, ch_Jiki1_1_Shot1, ch_Jiki1_1_Shot_Cnt1) - 4, _
                        ch_Jiki1_1_Stb1_1_Shot1_1_Py(ch_Jiki1_1_Stb1, ch_Jiki1_1_Shot1, ch_Jiki1_1_Shot_Cnt1) - 4), New Size(8, 8)), New Rectangle(New Point(8 * ch_Jiki1_1_Shot_Cnt1, 0), New Size(8, 8)), GraphicsUnit.Pixel)
                        gra.Dispose()
                    End If
                Next ch_Jiki1_1_Shot_Cnt1
            Next ch_Jiki1_1_Shot1
        Next ch_Jiki1_1_Stb1
    End Sub
    'B. 敵（１－１）の動き

    'Teki1_1の回転型その１

    'Teki1_1の回転型その２

    'Teki1_1の回転型その３

    'Teki1_1の動き方２（振り子型１）

    'Teki1_1の動き方３（振り子型２）

    'Teki1_1の動き方４（放出型）

    'Teki1_1のあと１０番目に使うタイプ（拡大−縮小移動型）

    'Teki1_1のあと１１番目に使うタイプ（背景として移動型）

    'Teki1_1のあと１１番目に使うタイプ（アニメ）
    ''' <summary>
    ''' Resets all 65 enemy slots to inactive and parked. Arrays must already be allocated to at
    ''' least 64.
    ''' </summary>
    Public Sub InitTeki1_1()
        Dim ch_Teki1_1 As Integer
        For ch_Teki1_1 = 0 To ch_Teki1_1_MAX
            'Teki1_1の最初の出現位置テーブル
            ch_Teki1_1_Px(ch_Teki1_1) = (Me.Field_Width - 30) / 2 + WG
            ' A y of -8550 keeps the parked slot far above the field.
            ch_Teki1_1_Py(ch_Teki1_1) = -8550
            'Teki1_1の動きの距離単位Dx,Dy演算テーブル初期化
            ch_Teki1_1_Dx(ch_Teki1_1) = 0
            ch_Teki1_1_Dy(ch_Teki1_1) = 0

            ch_Teki1_1_BonBon(ch_Teki1_1) = 0
            ch_Teki1_1_BonBon_Cnt(ch_Teki1_1) = 0

            ' Active = 0 marks the slot free, and a free slot is the only kind PutTeki1_1p will
            ' fill.
            ch_Teki1_1_Active(ch_Teki1_1) = 0

            ch_Teki1_1_Mrt1_1(ch_Teki1_1) = 0
            ch_Teki1_1_Mr1_1(ch_Teki1_1) = 0

            ch_Teki1_1_Drt1_1(ch_Teki1_1) = 0
            ch_Teki1_1_Dr1_1(ch_Teki1_1) = 0

            ch_Teki1_1_Drt1_1(ch_Teki1_1) = 0
            ch_Teki1_1_Dr1_1(ch_Teki1_1) = 0

            ch_Teki1_1_Rt1_1(ch_Teki1_1) = 0
            ch_Teki1_1_Rot1_1(ch_Teki1_1) = 0

            ch_Teki1_1_Rt1_2(ch_Teki1_1) = 0
            ch_Teki1_1_Rot1_2(ch_Teki1_1) = 0

            ch_Teki1_1_Rt1_3(ch_Teki1_1) = 0
            ch_Teki1_1_Rot1_3(ch_Teki1_1) = 0

            ch_Teki1_1_Rt1_4(ch_Teki1_1) = 0
            ch_Teki1_1_Rt1_5(ch_Teki1_1) = 0

            ch_Teki1_1_Rt1_6(ch_Teki1_1) = 0
            ch_Teki1_1_Rt1_7(ch_Teki1_1) = 0
            ch_Teki1_1_Rt1_8(ch_Teki1_1) = 0

            ch_Teki1_1_Rt1_9(ch_Teki1_1) = 0
            ch_Teki1_1_Rt1_10(ch_Teki1_1) = 0    '放出した後、放出の向きの逆方向に移動

            'Teki1_1の動き方１０（拡大移動型）
            ch_Teki1_1_Sxyt1_1(ch_Teki1_1) = 0
            ch_Teki1_1_Sx1_1(ch_Teki1_1) = 0
            ch_Teki1_1_Sx1_2(ch_Teki1_1) = 0
            ch_Teki1_1_Sy1_1(ch_Teki1_1) = 0
            ch_Teki1_1_Sy1_2(ch_Teki1_1) = 0

            'Teki1_1のあと１１番目に使うタイプ（背景として移動型）
            ch_Teki1_1_BkfCt1_1(ch_Teki1_1) = 0
            ch_Teki1_1_BkfCnt1_1(ch_Teki1_1) = 0
        Next ch_Teki1_1
    End Sub
    Public Sub PutTeki1_1p(ByVal ti1_1 As Integer, ByVal PUT_PX As Integer, ByVal PUT_PY As Integer, _
                            ByVal ADD_DX As Integer, ByVal ADD_DY As Integer)
        ' A call for a slot that is already active is ignored silently, so a live enemy is never
        ' overwritten, and the caller gets no sign that nothing happened. Position and per-frame
        ' step come from the arguments, and every motion and animation counter starts again from
        ' 0.
        If ch_Teki1_1_Active(ti1_1) = 0 Then
            'Teki1_1の各種変数初期化する。
            'Teki1_1を出現位置テーブルの設定
            ch_Teki1_1_Px(ti1_1) = PUT_PX
            'Teki1_1の出現時のエリアy
            ch_Teki1_1_Py(ti1_1) = PUT_PY
            'Teki1_1の（移動型）で右上の（１，３）の移動方向
            ch_Teki1_1_Dx(ti1_1) = ADD_DX
            'Teki1_1の（移動型）で右上の（１，２）の移動方向
            ch_Teki1_1_Dy(ti1_1) = ADD_DY
            ch_Teki1_1_Mrt1_1(ti1_1) = 0
            ch_Teki1_1_Mr1_1(ti1_1) = 0

            ch_Teki1_1_Drt1_1(ti1_1) = 0
            ch_Teki1_1_Dr1_1(ti1_1) = 0

            ch_Teki1_1_Rt1_1(ti1_1) = 0
            ch_Teki1_1_Rot1_1(ti1_1) = 0

            ch_Teki1_1_Rt1_2(ti1_1) = 0
            ch_Teki1_1_Rot1_2(ti1_1) = 0

            ch_Teki1_1_Rt1_3(ti1_1) = 0
            ch_Teki1_1_Rot1_3(ti1_1) = 0

            'Teki1_1の動き方２（振り子型１）
            ch_Teki1_1_Rt1_4(ti1_1) = 0
            ch_Teki1_1_Rt1_5(ti1_1) = 0

            'Teki1_1の動き方３（振り子型２）
            ch_Teki1_1_Rt1_6(ti1_1) = 0
            ch_Teki1_1_Rt1_7(ti1_1) = 0
            ch_Teki1_1_Rt1_8(ti1_1) = 0

            'Teki1_1の動き方４（放出型）
            ch_Teki1_1_Rt1_9(ti1_1) = 0
            ch_Teki1_1_Rt1_10(ti1_1) = 0

            'Teki1_1の動き方１０（拡大移動型）
            ch_Teki1_1_Sxyt1_1(ti1_1) = 0
            ch_Teki1_1_Sx1_1(ti1_1) = 0
            ch_Teki1_1_Sx1_2(ti1_1) = 0
            ch_Teki1_1_Sy1_1(ti1_1) = 0
            ch_Teki1_1_Sy1_2(ti1_1) = 0

            'Teki1_1のあと１１番目に使うタイプ（背景として移動型）
            ch_Teki1_1_BkfCt1_1(ti1_1) = 0
            ch_Teki1_1_BkfCnt1_1(ti1_1) = 0

            'Teki1_1の動き方を１２（アニメ）
            ch_Teki1_1_Acnt1_1(ti1_1) = 0
            ch_Teki1_1_Acn1_1(ti1_1) = 0
            'アイテム落下(Teki1_1の属性として敵と同じ配列)
            'bonbon = 0はただの敵、bonbon = 1はアイテム落下する敵
            ch_Teki1_1_BonBon(ti1_1) = 0
            ' BonBon is reset to 0 here, so an enemy that should drop an item needs BonBon set
            ' after this call returns.
            ch_Teki1_1_BonBon_Cnt(ti1_1) = 0
            'Teki1_1の出現:有効（１）、無効（０）
            ch_Teki1_1_Active(ti1_1) = 1
        End If
    End Sub
End Class
