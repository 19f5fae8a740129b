' Builds a preview of a skin: when shown, it reads an ordered list of settings from
' SKN4.SaveLoadList, loads each image from the folder in SKN4.TextBox1, and places buttons,
' labels, lists and colors over a background picture. Most entries are "left;right" pairs that
' GetLeftSC and GetRightSC split, either into a normal and a pressed image file or into X and Y
' coordinates. The mouse handlers then swap each button between those two stored image paths, so
' they rely on PreView_Shown having filled them. A timer writes the cursor's client coordinates
' into the title bar.
Option Compare Text

Imports System.Drawing.Bitmap

Public Class PreView
    ''ボタンクリック

    Private Sub SKN3Play_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SKN3Play.MouseDown
        ' Pressed state: loads the second (right-hand) path stored for this button in
        ' PreView_Shown, and MouseUp restores the first; Ff, Next, Re and Stop follow the same
        ' pairing.
        SKN3Play.Image = Image.FromFile(SKN3Play2)
    End Sub

    Private Sub SKN3Play_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SKN3Play.MouseUp
        SKN3Play.Image = Image.FromFile(SKN3Play1)
    End Sub

    Private Sub SKN3Ff_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SKN3Ff.MouseDown
        SKN3Ff.Image = Image.FromFile(SKN3Ff2)
    End Sub

    Private Sub SKN3Ff_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SKN3Ff.MouseUp
        SKN3Ff.Image = Image.FromFile(SKN3Ff1)
    End Sub

    Private Sub SKN3Next_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SKN3Next.MouseDown
        SKN3Next.Image = Image.FromFile(SKN3Next2)
    End Sub

    Private Sub SKN3Next_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SKN3Next.MouseUp
        SKN3Next.Image = Image.FromFile(SKN3Next1)
    End Sub

    Private Sub SKN3Re_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SKN3Re.MouseDown
        SKN3Re.Image = Image.FromFile(SKN3Re2)
    End Sub

    Private Sub SKN3Re_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SKN3Re.MouseUp
        SKN3Re.Image = Image.FromFile(SKN3Re1)
    End Sub

    Private Sub SKN3Stop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SKN3Stop.MouseDown
        SKN3Stop.Image = Image.FromFile(SKN3Stop2)
    End Sub

    Private Sub SKN3Stop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SKN3Stop.MouseUp
        SKN3Stop.Image = Image.FromFile(SKN3Stop1)
    End Sub

    ''左右;上下セミコロンから分ける

    Private Function GetLeftSC(ByVal Str As String) As String
        ' Returns the text before the first semicolon, e.g. "120;45" gives "120". The input must
        ' contain a semicolon, because IndexOf otherwise returns -1 and Substring(0, -1) throws.
        Dim i As Integer
        ''最初の;を検索
        i = Str.IndexOf(";")
        Dim s As String
        ''左右;上下を分離
        ''左半分
        s = Str.Substring(0, i)
        Return s
    End Function

    Private Function GetRightSC(ByVal Str As String) As String
        ' Returns the text after the first semicolon, e.g. "120;45" gives "45" and "a;b;c" gives
        ' "b;c". Without a semicolon i is -1, so Substring(0) returns the whole string.
        Dim i As Integer
        ''最初の;を検索
        i = Str.IndexOf(";")
        Dim s As String
        ''右半分
        s = Str.Substring(i + 1)
        Return s
    End Function

    ''' <summary>
    ''' Lays out the preview by fixed list index: 0 is the background, 1 to 10 give image pairs and
    ''' positions for rewind, play, stop, fast-forward and next, 11 to 20 set the time label, lists
    ''' and unit images, and 21 to 24 the optional link. Indices up to 20 are read unconditionally,
    ''' so the list needs at least 21 entries.
    ''' </summary>
    Private Sub PreView_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        ''BACKセット
        SKN3BACK.Left = 0
        SKN3BACK.Top = 0
        ' Paths are built by plain concatenation, so the folder text in SKN4.TextBox1 must end
        ' with its separator.
        SKN3BACK.Image = Image.FromFile(SKN4.TextBox1.Text & SKN4.SaveLoadList.Items(0).ToString)

        ''部品を配置
        ''ボタン類を貼り付け
        SKN3BACK.Controls.Add(Me.SKN3Re)
        ' Adding these controls to SKN3BACK makes it their parent, so the Left/Top values set
        ' below are relative to the background image and the controls draw over it.
        SKN3BACK.Controls.Add(Me.SKN3Play)
        SKN3BACK.Controls.Add(Me.SKN3Stop)
        SKN3BACK.Controls.Add(Me.SKN3Ff)
        SKN3BACK.Controls.Add(Me.SKN3Next)
        SKN3BACK.Controls.Add(Me.SKN3Time)
        SKN3BACK.Controls.Add(Me.SKN3UNIT)
        SKN3BACK.Controls.Add(Me.PlayOption)
        SKN3BACK.Controls.Add(Me.SKN4UNIT)
        SKN3BACK.Controls.Add(Me.Volume)
        SKN3BACK.Controls.Add(Me.Tracker)
        SKN3BACK.Controls.Add(Me.SKN4LINK)
        SKN3BACK.BringToFront()

        ''ボリューム配置
        Volume.Left = SKN3BACK.Width - 8
        ' Placed from the background's bottom-right corner, so a 400×300 background puts the
        ' volume control at (392, 246).
        Volume.Top = SKN3BACK.Height - 54

        ''リワインド配置
        SKN3Re.Image = Image.FromFile(SKN4.TextBox1.Text & GetLeftSC(SKN4.SaveLoadList.Items(1).ToString))
        SKN3Re1 = SKN4.TextBox1.Text & GetLeftSC(SKN4.SaveLoadList.Items(1).ToString)
        SKN3Re2 = SKN4.TextBox1.Text & GetRightSC(SKN4.SaveLoadList.Items(1).ToString)
        ' Left and Top are Integer properties given the split strings, so "120;45" places the
        ' button at X 120, Y 45; a non-numeric part fails the implicit conversion.
        SKN3Re.Left = GetLeftSC(SKN4.SaveLoadList.Items(2).ToString)
        SKN3Re.Top = GetRightSC(SKN4.SaveLoadList.Items(2).ToString)

        ''プレイ配置
        SKN3Play.Image = Image.FromFile(SKN4.TextBox1.Text & GetLeftSC(SKN4.SaveLoadList.Items(3).ToString))
        SKN3Play1 = SKN4.TextBox1.Text & GetLeftSC(SKN4.SaveLoadList.Items(3).ToString)
        SKN3Play2 = SKN4.TextBox1.Text & GetRightSC(SKN4.SaveLoadList.Items(3).ToString)
        SKN3Play.Left = GetLeftSC(SKN4.SaveLoadList.Items(4).ToString)
        SKN3Play.Top = GetRightSC(SKN4.SaveLoadList.Items(4).ToString)

        ''ストップ配置
        SKN3Stop.Image = Image.FromFile(SKN4.TextBox1.Text & GetLeftSC(SKN4.SaveLoadList.Items(5).ToString))
        SKN3Stop1 = SKN4.TextBox1.Text & GetLeftSC(SKN4.SaveLoadList.Items(5).ToString)
        SKN3Stop2 = SKN4.TextBox1.Text & GetRightSC(SKN4.SaveLoadList.Items(5).ToString)
        SKN3Stop.Left = GetLeftSC(SKN4.SaveLoadList.Items(6).ToString)
        SKN3Stop.Top = GetRightSC(SKN4.SaveLoadList.Items(6).ToString)

        ''早送り
        SKN3Ff.Image = Image.FromFile(SKN4.TextBox1.Text & GetLeftSC(SKN4.SaveLoadList.Items(7).ToString))
        SKN3Ff1 = SKN4.TextBox1.Text & GetLeftSC(SKN4.SaveLoadList.Items(7).ToString)
        SKN3Ff2 = SKN4.TextBox1.Text & GetRightSC(SKN4.SaveLoadList.Items(7).ToString)
        SKN3Ff.Left = GetLeftSC(SKN4.SaveLoadList.Items(8).ToString)
        SKN3Ff.Top = GetRightSC(SKN4.SaveLoadList.Items(8).ToString)

        ''ネクスト
        SKN3Next.Image = Image.FromFile(SKN4.TextBox1.Text & GetLeftSC(SKN4.SaveLoadList.Items(9).ToString))
        SKN3Next1 = SKN4.TextBox1.Text & GetLeftSC(SKN4.SaveLoadList.Items(9).ToString)
        SKN3Next2 = SKN4.TextBox1.Text & GetRightSC(SKN4.SaveLoadList.Items(9).ToString)
        SKN3Next.Left = GetLeftSC(SKN4.SaveLoadList.Items(10).ToString)
        SKN3Next.Top = GetRightSC(SKN4.SaveLoadList.Items(10).ToString)

        ''TimeTxtの配置
        SKN3Time.Left = GetLeftSC(SKN4.SaveLoadList.Items(11).ToString)
        SKN3Time.Top = GetRightSC(SKN4.SaveLoadList.Items(11).ToString)
        ' Color entries go through ColorTranslator.FromHtml, so they take HTML forms such as
        ' "#FF0000" or a named color.
        SKN3Time.ForeColor = ColorTranslator.FromHtml(SKN4.SaveLoadList.Items(12).ToString)
        SKN3Time.BringToFront()

        ''LISTの配置
        PlayList.Left = GetLeftSC(SKN4.SaveLoadList.Items(13).ToString)
        PlayList.Top = GetRightSC(SKN4.SaveLoadList.Items(13).ToString)
        ' Width entries are single numbers rather than pairs, converted implicitly from the
        ' string.
        PlayList.Width = SKN4.SaveLoadList.Items(14).ToString
        PlayList.DropDownWidth = 600
        PlayList.BringToFront()

        ''OPTIONの配置
        PlayOption.Left = GetLeftSC(SKN4.SaveLoadList.Items(15).ToString)
        PlayOption.Top = GetRightSC(SKN4.SaveLoadList.Items(15).ToString)
        PlayOption.Width = SKN4.SaveLoadList.Items(16).ToString
        PlayOption.DropDownWidth = 132
        PlayOption.BringToFront()

        ''Unit配置
        SKN3UNIT.Image = Image.FromFile(SKN4.TextBox1.Text & SKN4.SaveLoadList.Items(17).ToString)
        ' Unlike the buttons, the unit image in item 17 is a single file name with no pressed
        ' variant.
        SKN3UNIT.Left = GetLeftSC(SKN4.SaveLoadList.Items(18).ToString)
        SKN3UNIT.Top = GetRightSC(SKN4.SaveLoadList.Items(18).ToString)
        SKN3UNIT.BringToFront()

        ''4UNIT配置
        SKN4UNIT.Image = Image.FromFile(SKN4.TextBox1.Text & GetLeftSC(SKN4.SaveLoadList.Items(19).ToString))
        ''文字色
        SKN4UNIT.ForeColor = ColorTranslator.FromHtml(GetRightSC(SKN4.SaveLoadList.Items(19).ToString))
        ''色をバックアップ
        SKN4UNITDFLTCLR = SKN4UNIT.ForeColor
        SKN4UNITDFLTIMG = SKN4UNIT.Image
        SKN4UNIT.Left = GetLeftSC(SKN4.SaveLoadList.Items(20).ToString)
        SKN4UNIT.Top = GetRightSC(SKN4.SaveLoadList.Items(20).ToString)
        SKN4UNIT.BringToFront()

        ''GRABLINK
        If SKN4.SaveLoadList.Items.Count = 25 Then
            ' Link entries are read only when the list has exactly 25 items. Option Compare Text
            ' makes this match case-insensitive, so "linkenabled" also enables it. Item 22
            ' contributes only its part before the semicolon as the link text.
            If SKN4.SaveLoadList.Items(21).ToString = "LinkEnabled" Then
                SKN4LINK.Visible = True
                SKN4LINK.Text = GetLeftSC(SKN4.SaveLoadList.Items(22).ToString)
                ''位置
                SKN4LINK.Left = GetLeftSC(SKN4.SaveLoadList.Items(23).ToString)
                SKN4LINK.Top = GetRightSC(SKN4.SaveLoadList.Items(23).ToString)
                ''色
                SKN4LINK.ForeColor = ColorTranslator.FromHtml(SKN4.SaveLoadList.Items(24).ToString)
            Else
                ''リンクは完全に表示しない
                SKN4LINK.Visible = False
            End If
        Else
            ' Any item count other than 25 hides the link as well.
            SKN4LINK.Visible = False
        End If

        ''画面をBACKにフィット
        Me.ClientSize = New Size(SKN3BACK.Width, SKN3BACK.Height)

        ''プログレスバーサイズ変更
        Tracker.Top = SKN3BACK.Height - 10
        ' The progress bar sits 10 pixels above the background's bottom and is 16 pixels narrower
        ' than it, e.g. 384 wide for a 400-wide background.
        Tracker.Width = SKN3BACK.Width - 16
        Tracker.BringToFront()

    End Sub

    Private Sub PreView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets the shared nowPreView flag while the form loads, which happens before PreView_Shown
        ' lays it out.
        nowPreView = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim p As Point
        ' Converts the screen cursor position into this form's client coordinates and shows it in
        ' the title. Because the background sits at 0,0, these match the X;Y entries of the skin
        ' list.
        p = Me.PointToClient(System.Windows.Forms.Cursor.Position)
        Me.Text = p.ToString

    End Sub

    Private Sub SKN4LINK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SKN4LINK.Click
        ' Shows a message naming SKN4.LinkURL's text; the handler itself launches nothing.
        MsgBox(SKN4.LinkURL.Text & "を開きます。", MsgBoxStyle.Information, "LinkClicked")
    End Sub


End Class
