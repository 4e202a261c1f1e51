' Handles the game form's input and menu commands. Key releases stop the movement and firing that
' fields such as ch_Jiki1_1_Dx, ch_Jiki1_1_Dy and ch_Jiki1_1_Shot1_1_Py_Ft carry. Mouse moves and
' clicks place the player and choose the shot and ship numbers. Menu items reset stage state,
' switch the border style, close the form or show Form2. Mouse input acts only while m_Mouse_On is
' 1 and m_GameTime lies in fixed windows, and each stage item that ends up checked resets
' m_GameTime.
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。

    Private Sub Form1_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        ' Key releases only clear movement and shot fields; no key sets them here.
        Select Case e.KeyCode
            Case Keys.Up
                ' When igs1_1 is 200 the axes are swapped: releasing Up or Down clears Dx, and
                ' releasing Left or Right clears Dy. For any other igs1_1 value, each key clears
                ' its own axis.
                If igs1_1 = 200 Then
                    ch_Jiki1_1_Dx = 0
                Else
                    ch_Jiki1_1_Dy = 0
                End If
            Case Keys.Down
                If igs1_1 = 200 Then
                    ch_Jiki1_1_Dx = 0
                Else
                    ch_Jiki1_1_Dy = 0
                End If
            Case Keys.Left
                If igs1_1 = 200 Then
                    ch_Jiki1_1_Dy = 0
                Else
                    ch_Jiki1_1_Dx = 0
                End If
            Case Keys.Right
                If igs1_1 = 200 Then
                    ch_Jiki1_1_Dy = 0
                Else
                    ch_Jiki1_1_Dx = 0
                End If
            Case Keys.Space
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.PageUp


            Case Keys.PageDown


            Case Keys.End


            Case Keys.Home


            Case Keys.V
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.B
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.C
            Case Keys.D
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.E
            Case Keys.F
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.G
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.H
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.I
            Case Keys.J
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.K
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.L
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.M
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.N
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.O
            Case Keys.P
            Case Keys.Q
            Case Keys.R
            Case Keys.S
            Case Keys.T
            Case Keys.U
        End Select
    End Sub
    Private Sub Form1_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        If m_Mouse_On = 1 Then
            ' 30 * 180 is 5400, so the player follows the cursor only while m_GameTime is from 291
            ' to 5400. And does not short-circuit, so both comparisons are always evaluated.
            If m_GameTime >= 291 And m_GameTime <= (30 * 180) Then
                ' The cursor is offset by 15 and 70 and by half the gap between 1280x720 and the
                ' form size. / yields a Double and CInt rounds halves to even. For a 1296 by 759
                ' form with igs1_1 = 1, e.X = 100 gives 100 - 15 - 8 = 77, and e.Y = 100 gives 100
                ' - 70 - 19.5 = 10.5, which rounds to 10.
                ch_Jiki1_1_Px = CInt(e.X - (15) + (1280 - Me.Width) / 2)
                ' Each step of igs1_1 above 1 moves the position up by another 20 pixels; igs1_1 =
                ' 3 subtracts 40.
                ch_Jiki1_1_Py = CInt(e.Y - (70) + (720 - Me.Height) / 2 - 20 * (igs1_1 - 1))
            End If
        End If
    End Sub
    Private Sub Form1_Click(sender As Object, e As EventArgs) Handles Me.Click

        If m_Mouse_On = 1 Then

            If m_GameTime >= 291 And m_GameTime <= (30 * 180) Then
                ' The counter advances only inside the 291 to 5400 window. The checks below run
                ' outside it too, so a click there fires again with the current shot number.
                Click_Shot_No = (Click_Shot_No + 1)
            End If

            ' Every branch sets the shot flag to 1. Counts 0 and 1 both give shot 1, and counts 2
            ' to 12 give shots 2 to 12. At 13 or more the shot number returns to 1 and the counter
            ' resets to 0. Starting from 0, clicks 1 to 13 fire shots 1 to 12 and then 1, and
            ' click 14 fires 1 again.
            If Click_Shot_No = 0 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 1
            End If
            If Click_Shot_No = 1 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 1
            End If
            If Click_Shot_No = 2 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 2
            End If
            If Click_Shot_No = 3 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 3
            End If
            If Click_Shot_No = 4 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 4
            End If
            If Click_Shot_No = 5 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 5
            End If
            If Click_Shot_No = 6 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 6
            End If
            If Click_Shot_No = 7 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 7
            End If
            If Click_Shot_No = 8 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 8
            End If
            If Click_Shot_No = 9 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 9
            End If
            If Click_Shot_No = 10 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 10
            End If
            If Click_Shot_No = 11 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 11
            End If
            If Click_Shot_No = 12 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 12
            End If
            If Click_Shot_No >= 13 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 1
                Click_Shot_No = 0
            End If

            ' This window does not overlap the shot window, so here the shot counter stays put.
            ' Each click cycles m_Jiki_No through 1, 2, 3, 1, 2, 3. The seventh click only resets
            ' the counter to 0, which leaves m_Jiki_No at 3, and the eighth click sets 1 again.
            If m_GameTime >= 1 And m_GameTime <= 200 Then
                Click_Jiki_No = (Click_Jiki_No + 1)
                If Click_Jiki_No = 0 Then m_Jiki_No = 1
                If Click_Jiki_No = 1 Then m_Jiki_No = 1
                If Click_Jiki_No = 2 Then m_Jiki_No = 2
                If Click_Jiki_No = 3 Then m_Jiki_No = 3
                If Click_Jiki_No = 4 Then m_Jiki_No = 1
                If Click_Jiki_No = 5 Then m_Jiki_No = 2
                If Click_Jiki_No = 6 Then m_Jiki_No = 3
                If Click_Jiki_No >= 7 Then Click_Jiki_No = 0
            End If

        End If

    End Sub


    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub
    Private Sub Stage1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Stage1ToolStripMenuItem.Click
        ' Acts only when the item is checked after the click. It then calls InitData1_1, selects
        ' background 1 and restarts m_GameTime at 0. The other four stage items are unchecked
        ' either way.
        If Stage1ToolStripMenuItem.Checked = True Then
            InitData1_1()
            m_Back_No = 1
            m_GameTime = 0
        End If
        Stage2ToolStripMenuItem.Checked = False
        Stage3ToolStripMenuItem.Checked = False
        Stage4ToolStripMenuItem.Checked = False
        StageAllToolStripMenuItem.Checked = False
    End Sub
    Private Sub Stage2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Stage2ToolStripMenuItem.Click
        ' Stages 2, 3 and 4 repeat the Stage 1 pattern and differ only in the m_Back_No they set.
        If Stage2ToolStripMenuItem.Checked = True Then
            InitData1_1()
            m_Back_No = 2
            m_GameTime = 0
        End If
        Stage1ToolStripMenuItem.Checked = False
        Stage3ToolStripMenuItem.Checked = False
        Stage4ToolStripMenuItem.Checked = False
        StageAllToolStripMenuItem.Checked = False
    End Sub
    Private Sub Stage3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Stage3ToolStripMenuItem.Click
        If Stage3ToolStripMenuItem.Checked = True Then
            InitData1_1()
            m_Back_No = 3
            m_GameTime = 0
        End If
        Stage1ToolStripMenuItem.Checked = False
        Stage2ToolStripMenuItem.Checked = False
        Stage4ToolStripMenuItem.Checked = False
        StageAllToolStripMenuItem.Checked = False
    End Sub

    Private Sub Stage4ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Stage4ToolStripMenuItem.Click
        If Stage4ToolStripMenuItem.Checked = True Then
            InitData1_1()
            m_Back_No = 4
            m_GameTime = 0
        End If
        Stage1ToolStripMenuItem.Checked = False
        Stage2ToolStripMenuItem.Checked = False
        Stage3ToolStripMenuItem.Checked = False
        StageAllToolStripMenuItem.Checked = False
    End Sub

    Private Sub StageAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StageAllToolStripMenuItem.Click
        ' Sets m_Back_No to 0 and starts the clock at -(60 * 20) = -1200. That is below every
        ' mouse window in this file, so mouse placement, shot cycling and ship selection stay
        ' inactive until m_GameTime reaches those windows.
        If StageAllToolStripMenuItem.Checked = True Then
            InitData1_1()
            m_Back_No = 0
            m_GameTime = -(60 * 20)
        End If
        Stage1ToolStripMenuItem.Checked = False
        Stage2ToolStripMenuItem.Checked = False
        Stage3ToolStripMenuItem.Checked = False
        Stage4ToolStripMenuItem.Checked = False
    End Sub

    Private Sub TitleBarOnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TitleBarOnToolStripMenuItem.Click
        ' Sizable restores the title bar and border, and None removes both. The partner item is
        ' unchecked on every click, as with the stage items.
        If TitleBarOnToolStripMenuItem.Checked = True Then
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        End If
        TitleBarOffToolStripMenuItem.Checked = False
    End Sub
    Private Sub TitleBarOffToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TitleBarOffToolStripMenuItem.Click
        If TitleBarOffToolStripMenuItem.Checked = True Then
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        End If
        TitleBarOnToolStripMenuItem.Checked = False
    End Sub


    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' Form2 is used through the Visual Basic default instance, so repeated clicks show that
        ' same form until it is disposed.
        Form2.Show()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the components throws.
        Try
            ' components is released only on an explicit Dispose (disposing True), not during
            ' finalization, and only if it was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
