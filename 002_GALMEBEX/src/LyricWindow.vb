' Shows the current track text, prefixed with a note symbol, by drawing it as an outlined, filled
' path instead of through the label itself. The window can be dragged with the left button and
' closed by double-click. It sizes itself to the drawn text or to stored custom dimensions. Load
' places the window and sets the shared ShowLyricWin flag, and FormClosing clears it. Menu items
' hand off to shared playback routines or save the window's position.
Imports System.Windows.Forms.Form

Public Class LyricWindow

    ''' <summary>
    ''' Cursor position inside the form at the left-button press, so a drag moves the form by the
    ''' cursor's change and the grab point stays under the pointer.
    ''' </summary>
    Private mousePoint As Point

    Public Sub New()
        InitializeComponent()
        AddHandler Me.MouseDown, AddressOf LyricWindow_MouseDown
    End Sub

    Private Sub LyricWindow_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DoubleClick
        Me.Close()
    End Sub

    Private Sub LyricWindow_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ShowLyricWin = False
    End Sub

    Private Sub LyricWindow_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        KeyboardAct(e.KeyChar)
    End Sub

    Private Sub LyricWindow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Changing this text raises Label5_TextChanged, whose Refresh makes Paint redraw the path
        ' from the new text.
        Label5.Text = "♪" & ShowFileProperty

        Me.Left = LyricLocationX
        Me.Top = LyricLocationY

        ShowLyricWin = True

    End Sub

    Private Sub Label5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.TextChanged
        Me.Refresh()
    End Sub

    Private Sub LyricWindow_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        'ドラッグを始めた位置を記憶
        If (e.Button And Windows.Forms.MouseButtons.Left) = Windows.Forms.MouseButtons.Left Then
            mousePoint = New Point(e.X, e.Y)
        End If
    End Sub

    Private Sub LyricWindow_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        'マウスの左ボタンを押しているか調べる
        If (e.Button And Windows.Forms.MouseButtons.Left) = Windows.Forms.MouseButtons.Left Then
            ' Each move shifts the form by the offset from the press point. A press at (10,5) and
            ' a move reported at (14,8) add 4 to Left and 3 to Top.
            Me.Left += e.X - mousePoint.X
            Me.Top += e.Y - mousePoint.Y
        End If
    End Sub

    Private Sub LyricWindow_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Under Mono a resize in this handler throws away what it draws: a size change asks for another paint at its end.
        Dim OldSize As Size = Me.Size

        'アウトライン設定
        Dim gp As New System.Drawing.Drawing2D.GraphicsPath

        '右寄せ設定
        Dim Align As New StringFormat
        ' Far alignment right-aligns the text inside the LyricWidth-wide layout rectangle.
        If LyricAlignFar = True Then Align.Alignment = StringAlignment.Far

        '描画内容設定
        If SPFontMode = True Then
            ' SPFontMode takes precedence, then AIAA chooses between LyricFont and LyricAAFont.
            ' All three use the same size and rectangle.
            gp.AddString(Label5.Text, LyricSPFont, 0, LyricFontSize, _
                         New Rectangle(0, 0, LyricWidth, LyricHeight), Align)
        ElseIf AIAA = False Then
            gp.AddString(Label5.Text, LyricFont, 0, LyricFontSize, _
                         New Rectangle(0, 0, LyricWidth, LyricHeight), Align)
        Else
            gp.AddString(Label5.Text, LyricAAFont, 0, LyricFontSize, _
                         New Rectangle(0, 0, LyricWidth, LyricHeight), Align)
        End If

        'ウィンドウサイズ設定
        If NowLyricCustomize = True Then 'カスタム設定なら
            Me.Width = LyricWidth
            Me.Height = LyricHeight
            Me.Left = LyricLocationX
            Me.Top = LyricLocationY
        Else
            ' Auto size truncates the path bounds and adds padding: a height of 40.7 with font
            ' size 24 gives 40 + 12 = 52. Right-aligned text keeps the full LyricWidth because it
            ' sits against that rectangle's right edge.
            Me.Height = Int(gp.GetBounds.Height) + (LyricFontSize / 2)
            If LyricAlignFar = False Then
                Me.Width = Int(gp.GetBounds.Width) + (LyricFontSize / 1.5)
            Else
                Me.Width = LyricWidth
            End If
        End If

        'ストリング描画
        Dim Outline As New Pen(LyricColor1, CInt(LyricFontSize / 10))
        Dim Fill As New SolidBrush(LyricColor2)
        ' The outline is drawn before the fill, so the fill covers the inner half of the stroke.
        e.Graphics.DrawPath( _
                            Outline, _
                            gp)
        e.Graphics.FillPath( _
                            Fill, _
                            gp)
        Outline.Dispose() : Fill.Dispose() : gp.Dispose() : Align.Dispose()
        ' Repaints only when this pass changed the size. The next pass computes the same size from
        ' unchanged text, so no further repaint is requested.
        If Me.Size <> OldSize Then Me.Invalidate()

    End Sub

    Private Sub 前の曲へToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 前の曲へToolStripMenuItem.Click
        ReBtn()
    End Sub

    Private Sub 再生一時停止ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 再生一時停止ToolStripMenuItem.Click
        PlayBtn()
    End Sub

    Private Sub 停止ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 停止ToolStripMenuItem.Click
        StopBtn()
    End Sub

    Private Sub 曲名歌詞表示設定ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 曲名歌詞表示設定ToolStripMenuItem.Click
        LyricChrCustomize.Show()
    End Sub

    Private Sub 現在位置を記憶ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 現在位置を記憶ToolStripMenuItem.Click
        ' Saves the position into the values that Load and custom-mode Paint read.
        LyricLocationX = Me.Left
        LyricLocationY = Me.Top
    End Sub
End Class
