Option Compare Text

''' <summary>
''' 設定画面: shows Module1's settings, and 適用 writes them back, so that SaveSetting keeps them
''' in dpnxs.ini when the player closes.
''' </summary>
Public Class LyricChrCustomize

    ''' <summary>
    ''' Copies each shared setting into its control; the form keeps no copy of its own, so the
    ''' controls hold any edits until 適用, and closing without it drops them.
    ''' </summary>
    Private Sub LyricChrCustomize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RepeatCheck.Checked = Repeat
        T7XBootCheck.Checked = T7XBoot
        T7XSendCheck.Checked = T7XSend
        RankLinkCheck.Checked = RankLink
        WLMShowCheck.Checked = WLMShow
        ShowLyricCheck.Checked = ShowLyric
        ID3Check.Checked = ID3
        StopShowCheck.Checked = StopShow
        LSONCheck.Checked = LSON
        ' LyricVer is a number shown as one box: only 1 checks it, and 適用 writes back 1 or 0, so
        ' any other stored value becomes 0.
        LyricVerCheck.Checked = (LyricVer = 1)
        AlignFarCheck.Checked = LyricAlignFar

        LyricSoftText.Text = LyricSoft
        LyricChrText.Text = LyricChr
        LyricChr2Text.Text = LyricChr2
        LyricChr3Text.Text = LyricChr3
        LyricChr4Text.Text = LyricChr4
        LyricChr5Text.Text = LyricChr5
        LyricChr6Text.Text = LyricChr6
        ' Fonts are shown by family name only; 適用 rebuilds each FontFamily from this text, and a
        ' name with no installed family makes that constructor throw, leaving the settings after
        ' it unwritten.
        LyricFontText.Text = LyricFont.Name
        LyricAAFontText.Text = LyricAAFont.Name
        LyricSPFontText.Text = LyricSPFont.Name
        WallPaperText.Text = WallPaper

        Color1Btn.BackColor = LyricColor1
        Color2Btn.BackColor = LyricColor2

        ' Setting a NumericUpDown's Value outside its Minimum and Maximum throws, so every stored
        ' size and position must lie within the ranges set on these controls.
        FontSizeNum.Value = LyricFontSize
        WidthNum.Value = LyricWidth
        HeightNum.Value = LyricHeight
        LocationXNum.Value = LyricLocationX
        LocationYNum.Value = LyricLocationY

        ' While this window is open the screen lyric window takes the size and place set here.
        NowLyricCustomize = True
        ' Repainting now lets the open lyric window pick up the flag at once.
        If ShowLyricWin = True Then LyricWindow.Refresh()
    End Sub

    Private Sub LyricChrCustomize_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clearing the flag and repainting returns an open lyric window to its normal size and
        ' place.
        NowLyricCustomize = False
        If ShowLyricWin = True Then LyricWindow.Refresh()
    End Sub

    '適用
    Private Sub ApplyBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplyBtn.Click
        Repeat = RepeatCheck.Checked
        T7XBoot = T7XBootCheck.Checked
        T7XSend = T7XSendCheck.Checked
        RankLink = RankLinkCheck.Checked
        WLMShow = WLMShowCheck.Checked
        ShowLyric = ShowLyricCheck.Checked
        ID3 = ID3Check.Checked
        StopShow = StopShowCheck.Checked
        LSON = LSONCheck.Checked
        LyricVer = If(LyricVerCheck.Checked, 1, 0)
        LyricAlignFar = AlignFarCheck.Checked

        LyricSoft = LyricSoftText.Text
        LyricChr = LyricChrText.Text
        LyricChr2 = LyricChr2Text.Text
        LyricChr3 = LyricChr3Text.Text
        LyricChr4 = LyricChr4Text.Text
        LyricChr5 = LyricChr5Text.Text
        LyricChr6 = LyricChr6Text.Text
        LyricFont = New FontFamily(LyricFontText.Text)
        LyricAAFont = New FontFamily(LyricAAFontText.Text)
        LyricSPFont = New FontFamily(LyricSPFontText.Text)
        WallPaper = WallPaperText.Text

        LyricColor1 = Color1Btn.BackColor
        LyricColor2 = Color2Btn.BackColor

        LyricFontSize = FontSizeNum.Value
        LyricWidth = WidthNum.Value
        LyricHeight = HeightNum.Value
        LyricLocationX = LocationXNum.Value
        LyricLocationY = LocationYNum.Value

        ' Repaints an open lyric window so the new fonts, colours and size show while this form is
        ' still open.
        If ShowLyricWin = True Then LyricWindow.Refresh()
    End Sub

    '縁の色・文字の色
    Private Sub ColorBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Color1Btn.Click, Color2Btn.Click
        ' Both colour buttons share this handler: sender picks the button, and its BackColor holds
        ' the chosen colour until 適用 copies it.
        Dim ColorBtn As Button = sender
        ColorDialog1.Color = ColorBtn.BackColor
        ' Cancel leaves the button's colour as it was.
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ColorBtn.BackColor = ColorDialog1.Color
        End If
    End Sub

    '壁紙の変更
    Private Sub WallPaperBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WallPaperBtn.Click
        ' Uses Form1's OpenFileDialog2 rather than a dialog of its own; only the text box changes
        ' here, and WallPaper takes the path on 適用.
        If Form1.OpenFileDialog2.ShowDialog() = Windows.Forms.DialogResult.OK Then
            WallPaperText.Text = Form1.OpenFileDialog2.FileName
        End If
    End Sub
End Class
