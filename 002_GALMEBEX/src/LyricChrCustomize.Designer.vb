<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LyricChrCustomize
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.RepeatCheck = New System.Windows.Forms.CheckBox()
        Me.T7XBootCheck = New System.Windows.Forms.CheckBox()
        Me.T7XSendCheck = New System.Windows.Forms.CheckBox()
        Me.RankLinkCheck = New System.Windows.Forms.CheckBox()
        Me.WLMShowCheck = New System.Windows.Forms.CheckBox()
        Me.ShowLyricCheck = New System.Windows.Forms.CheckBox()
        Me.ID3Check = New System.Windows.Forms.CheckBox()
        Me.StopShowCheck = New System.Windows.Forms.CheckBox()
        Me.LSONCheck = New System.Windows.Forms.CheckBox()
        Me.LyricVerCheck = New System.Windows.Forms.CheckBox()
        Me.AlignFarCheck = New System.Windows.Forms.CheckBox()
        Me.LyricSoftLabel = New System.Windows.Forms.Label()
        Me.LyricSoftText = New System.Windows.Forms.TextBox()
        Me.LyricChrLabel = New System.Windows.Forms.Label()
        Me.LyricChrText = New System.Windows.Forms.TextBox()
        Me.LyricChr2Label = New System.Windows.Forms.Label()
        Me.LyricChr2Text = New System.Windows.Forms.TextBox()
        Me.LyricChr3Label = New System.Windows.Forms.Label()
        Me.LyricChr3Text = New System.Windows.Forms.TextBox()
        Me.LyricChr4Label = New System.Windows.Forms.Label()
        Me.LyricChr4Text = New System.Windows.Forms.TextBox()
        Me.LyricChr5Label = New System.Windows.Forms.Label()
        Me.LyricChr5Text = New System.Windows.Forms.TextBox()
        Me.LyricChr6Label = New System.Windows.Forms.Label()
        Me.LyricChr6Text = New System.Windows.Forms.TextBox()
        Me.LyricFontLabel = New System.Windows.Forms.Label()
        Me.LyricFontText = New System.Windows.Forms.TextBox()
        Me.LyricAAFontLabel = New System.Windows.Forms.Label()
        Me.LyricAAFontText = New System.Windows.Forms.TextBox()
        Me.LyricSPFontLabel = New System.Windows.Forms.Label()
        Me.LyricSPFontText = New System.Windows.Forms.TextBox()
        Me.WallPaperLabel = New System.Windows.Forms.Label()
        Me.WallPaperText = New System.Windows.Forms.TextBox()
        Me.WallPaperBtn = New System.Windows.Forms.Button()
        Me.FontSizeLabel = New System.Windows.Forms.Label()
        Me.FontSizeNum = New System.Windows.Forms.NumericUpDown()
        Me.WidthLabel = New System.Windows.Forms.Label()
        Me.WidthNum = New System.Windows.Forms.NumericUpDown()
        Me.HeightLabel = New System.Windows.Forms.Label()
        Me.HeightNum = New System.Windows.Forms.NumericUpDown()
        Me.LocationXLabel = New System.Windows.Forms.Label()
        Me.LocationXNum = New System.Windows.Forms.NumericUpDown()
        Me.LocationYLabel = New System.Windows.Forms.Label()
        Me.LocationYNum = New System.Windows.Forms.NumericUpDown()
        Me.Color1Btn = New System.Windows.Forms.Button()
        Me.Color2Btn = New System.Windows.Forms.Button()
        Me.ApplyBtn = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        CType(Me.FontSizeNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WidthNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeightNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LocationXNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LocationYNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepeatCheck
        '
        Me.RepeatCheck.AutoSize = True
        Me.RepeatCheck.Location = New System.Drawing.Point(12, 12)
        Me.RepeatCheck.Name = "RepeatCheck"
        Me.RepeatCheck.Size = New System.Drawing.Size(280, 16)
        Me.RepeatCheck.TabIndex = 0
        Me.RepeatCheck.Text = "曲の終わりで最初から再生する"
        Me.RepeatCheck.UseVisualStyleBackColor = True
        '
        'T7XBootCheck
        '
        Me.T7XBootCheck.AutoSize = True
        Me.T7XBootCheck.Location = New System.Drawing.Point(12, 34)
        Me.T7XBootCheck.Name = "T7XBootCheck"
        Me.T7XBootCheck.Size = New System.Drawing.Size(280, 16)
        Me.T7XBootCheck.TabIndex = 1
        Me.T7XBootCheck.Text = "終了時にQUATAREL-T7Xを起動する"
        Me.T7XBootCheck.UseVisualStyleBackColor = True
        '
        'T7XSendCheck
        '
        Me.T7XSendCheck.AutoSize = True
        Me.T7XSendCheck.Location = New System.Drawing.Point(12, 56)
        Me.T7XSendCheck.Name = "T7XSendCheck"
        Me.T7XSendCheck.Size = New System.Drawing.Size(280, 16)
        Me.T7XSendCheck.TabIndex = 2
        Me.T7XSendCheck.Text = "QUATAREL-T7Xに停止・再開を送らない"
        Me.T7XSendCheck.UseVisualStyleBackColor = True
        '
        'RankLinkCheck
        '
        Me.RankLinkCheck.AutoSize = True
        Me.RankLinkCheck.Location = New System.Drawing.Point(12, 78)
        Me.RankLinkCheck.Name = "RankLinkCheck"
        Me.RankLinkCheck.Size = New System.Drawing.Size(280, 16)
        Me.RankLinkCheck.TabIndex = 3
        Me.RankLinkCheck.Text = "曲の終わりでQUATAREL-T7Xに曲を追加する"
        Me.RankLinkCheck.UseVisualStyleBackColor = True
        '
        'WLMShowCheck
        '
        Me.WLMShowCheck.AutoSize = True
        Me.WLMShowCheck.Location = New System.Drawing.Point(12, 100)
        Me.WLMShowCheck.Name = "WLMShowCheck"
        Me.WLMShowCheck.Size = New System.Drawing.Size(280, 16)
        Me.WLMShowCheck.TabIndex = 4
        Me.WLMShowCheck.Text = "Messengerに曲名を表示する"
        Me.WLMShowCheck.UseVisualStyleBackColor = True
        '
        'ShowLyricCheck
        '
        Me.ShowLyricCheck.AutoSize = True
        Me.ShowLyricCheck.Location = New System.Drawing.Point(12, 122)
        Me.ShowLyricCheck.Name = "ShowLyricCheck"
        Me.ShowLyricCheck.Size = New System.Drawing.Size(280, 16)
        Me.ShowLyricCheck.TabIndex = 5
        Me.ShowLyricCheck.Text = "Messengerに歌詞を表示する"
        Me.ShowLyricCheck.UseVisualStyleBackColor = True
        '
        'ID3Check
        '
        Me.ID3Check.AutoSize = True
        Me.ID3Check.Location = New System.Drawing.Point(12, 144)
        Me.ID3Check.Name = "ID3Check"
        Me.ID3Check.Size = New System.Drawing.Size(280, 16)
        Me.ID3Check.TabIndex = 6
        Me.ID3Check.Text = "タグから曲名を読む"
        Me.ID3Check.UseVisualStyleBackColor = True
        '
        'StopShowCheck
        '
        Me.StopShowCheck.AutoSize = True
        Me.StopShowCheck.Location = New System.Drawing.Point(12, 166)
        Me.StopShowCheck.Name = "StopShowCheck"
        Me.StopShowCheck.Size = New System.Drawing.Size(280, 16)
        Me.StopShowCheck.TabIndex = 7
        Me.StopShowCheck.Text = "停止中もMessengerの表示を消さない"
        Me.StopShowCheck.UseVisualStyleBackColor = True
        '
        'LSONCheck
        '
        Me.LSONCheck.AutoSize = True
        Me.LSONCheck.Location = New System.Drawing.Point(12, 188)
        Me.LSONCheck.Name = "LSONCheck"
        Me.LSONCheck.Size = New System.Drawing.Size(280, 16)
        Me.LSONCheck.TabIndex = 8
        Me.LSONCheck.Text = "歌詞置換スクリプト（lrcscript.ini）を使う"
        Me.LSONCheck.UseVisualStyleBackColor = True
        '
        'LyricVerCheck
        '
        Me.LyricVerCheck.AutoSize = True
        Me.LyricVerCheck.Location = New System.Drawing.Point(12, 210)
        Me.LyricVerCheck.Name = "LyricVerCheck"
        Me.LyricVerCheck.Size = New System.Drawing.Size(280, 16)
        Me.LyricVerCheck.TabIndex = 9
        Me.LyricVerCheck.Text = "ソフト名の代わりに自身の名前とバージョンを表示する"
        Me.LyricVerCheck.UseVisualStyleBackColor = True
        '
        'AlignFarCheck
        '
        Me.AlignFarCheck.AutoSize = True
        Me.AlignFarCheck.Location = New System.Drawing.Point(12, 232)
        Me.AlignFarCheck.Name = "AlignFarCheck"
        Me.AlignFarCheck.Size = New System.Drawing.Size(280, 16)
        Me.AlignFarCheck.TabIndex = 10
        Me.AlignFarCheck.Text = "スクリーン歌詞を右寄せにする"
        Me.AlignFarCheck.UseVisualStyleBackColor = True
        '
        'LyricSoftLabel
        '
        Me.LyricSoftLabel.AutoSize = True
        Me.LyricSoftLabel.Location = New System.Drawing.Point(310, 15)
        Me.LyricSoftLabel.Name = "LyricSoftLabel"
        Me.LyricSoftLabel.Size = New System.Drawing.Size(90, 12)
        Me.LyricSoftLabel.TabIndex = 11
        Me.LyricSoftLabel.Text = "ソフト名"
        '
        'LyricSoftText
        '
        Me.LyricSoftText.Location = New System.Drawing.Point(410, 12)
        Me.LyricSoftText.Name = "LyricSoftText"
        Me.LyricSoftText.Size = New System.Drawing.Size(250, 19)
        Me.LyricSoftText.TabIndex = 12
        '
        'LyricChrLabel
        '
        Me.LyricChrLabel.AutoSize = True
        Me.LyricChrLabel.Location = New System.Drawing.Point(310, 41)
        Me.LyricChrLabel.Name = "LyricChrLabel"
        Me.LyricChrLabel.Size = New System.Drawing.Size(90, 12)
        Me.LyricChrLabel.TabIndex = 13
        Me.LyricChrLabel.Text = "曲名の前"
        '
        'LyricChrText
        '
        Me.LyricChrText.Location = New System.Drawing.Point(410, 38)
        Me.LyricChrText.Name = "LyricChrText"
        Me.LyricChrText.Size = New System.Drawing.Size(250, 19)
        Me.LyricChrText.TabIndex = 14
        '
        'LyricChr2Label
        '
        Me.LyricChr2Label.AutoSize = True
        Me.LyricChr2Label.Location = New System.Drawing.Point(310, 67)
        Me.LyricChr2Label.Name = "LyricChr2Label"
        Me.LyricChr2Label.Size = New System.Drawing.Size(90, 12)
        Me.LyricChr2Label.TabIndex = 15
        Me.LyricChr2Label.Text = "曲名の後"
        '
        'LyricChr2Text
        '
        Me.LyricChr2Text.Location = New System.Drawing.Point(410, 64)
        Me.LyricChr2Text.Name = "LyricChr2Text"
        Me.LyricChr2Text.Size = New System.Drawing.Size(250, 19)
        Me.LyricChr2Text.TabIndex = 16
        '
        'LyricChr3Label
        '
        Me.LyricChr3Label.AutoSize = True
        Me.LyricChr3Label.Location = New System.Drawing.Point(310, 93)
        Me.LyricChr3Label.Name = "LyricChr3Label"
        Me.LyricChr3Label.Size = New System.Drawing.Size(90, 12)
        Me.LyricChr3Label.TabIndex = 17
        Me.LyricChr3Label.Text = "歌詞の前"
        '
        'LyricChr3Text
        '
        Me.LyricChr3Text.Location = New System.Drawing.Point(410, 90)
        Me.LyricChr3Text.Name = "LyricChr3Text"
        Me.LyricChr3Text.Size = New System.Drawing.Size(250, 19)
        Me.LyricChr3Text.TabIndex = 18
        '
        'LyricChr4Label
        '
        Me.LyricChr4Label.AutoSize = True
        Me.LyricChr4Label.Location = New System.Drawing.Point(310, 119)
        Me.LyricChr4Label.Name = "LyricChr4Label"
        Me.LyricChr4Label.Size = New System.Drawing.Size(90, 12)
        Me.LyricChr4Label.TabIndex = 19
        Me.LyricChr4Label.Text = "時間の前"
        '
        'LyricChr4Text
        '
        Me.LyricChr4Text.Location = New System.Drawing.Point(410, 116)
        Me.LyricChr4Text.Name = "LyricChr4Text"
        Me.LyricChr4Text.Size = New System.Drawing.Size(250, 19)
        Me.LyricChr4Text.TabIndex = 20
        '
        'LyricChr5Label
        '
        Me.LyricChr5Label.AutoSize = True
        Me.LyricChr5Label.Location = New System.Drawing.Point(310, 145)
        Me.LyricChr5Label.Name = "LyricChr5Label"
        Me.LyricChr5Label.Size = New System.Drawing.Size(90, 12)
        Me.LyricChr5Label.TabIndex = 21
        Me.LyricChr5Label.Text = "歌詞の曲名の前"
        '
        'LyricChr5Text
        '
        Me.LyricChr5Text.Location = New System.Drawing.Point(410, 142)
        Me.LyricChr5Text.Name = "LyricChr5Text"
        Me.LyricChr5Text.Size = New System.Drawing.Size(250, 19)
        Me.LyricChr5Text.TabIndex = 22
        '
        'LyricChr6Label
        '
        Me.LyricChr6Label.AutoSize = True
        Me.LyricChr6Label.Location = New System.Drawing.Point(310, 171)
        Me.LyricChr6Label.Name = "LyricChr6Label"
        Me.LyricChr6Label.Size = New System.Drawing.Size(90, 12)
        Me.LyricChr6Label.TabIndex = 23
        Me.LyricChr6Label.Text = "歌詞の曲名の後"
        '
        'LyricChr6Text
        '
        Me.LyricChr6Text.Location = New System.Drawing.Point(410, 168)
        Me.LyricChr6Text.Name = "LyricChr6Text"
        Me.LyricChr6Text.Size = New System.Drawing.Size(250, 19)
        Me.LyricChr6Text.TabIndex = 24
        '
        'LyricFontLabel
        '
        Me.LyricFontLabel.AutoSize = True
        Me.LyricFontLabel.Location = New System.Drawing.Point(310, 197)
        Me.LyricFontLabel.Name = "LyricFontLabel"
        Me.LyricFontLabel.Size = New System.Drawing.Size(90, 12)
        Me.LyricFontLabel.TabIndex = 25
        Me.LyricFontLabel.Text = "フォント"
        '
        'LyricFontText
        '
        Me.LyricFontText.Location = New System.Drawing.Point(410, 194)
        Me.LyricFontText.Name = "LyricFontText"
        Me.LyricFontText.Size = New System.Drawing.Size(250, 19)
        Me.LyricFontText.TabIndex = 26
        '
        'LyricAAFontLabel
        '
        Me.LyricAAFontLabel.AutoSize = True
        Me.LyricAAFontLabel.Location = New System.Drawing.Point(310, 223)
        Me.LyricAAFontLabel.Name = "LyricAAFontLabel"
        Me.LyricAAFontLabel.Size = New System.Drawing.Size(90, 12)
        Me.LyricAAFontLabel.TabIndex = 27
        Me.LyricAAFontLabel.Text = "AA用フォント"
        '
        'LyricAAFontText
        '
        Me.LyricAAFontText.Location = New System.Drawing.Point(410, 220)
        Me.LyricAAFontText.Name = "LyricAAFontText"
        Me.LyricAAFontText.Size = New System.Drawing.Size(250, 19)
        Me.LyricAAFontText.TabIndex = 28
        '
        'LyricSPFontLabel
        '
        Me.LyricSPFontLabel.AutoSize = True
        Me.LyricSPFontLabel.Location = New System.Drawing.Point(310, 249)
        Me.LyricSPFontLabel.Name = "LyricSPFontLabel"
        Me.LyricSPFontLabel.Size = New System.Drawing.Size(90, 12)
        Me.LyricSPFontLabel.TabIndex = 29
        Me.LyricSPFontLabel.Text = "特殊フォント"
        '
        'LyricSPFontText
        '
        Me.LyricSPFontText.Location = New System.Drawing.Point(410, 246)
        Me.LyricSPFontText.Name = "LyricSPFontText"
        Me.LyricSPFontText.Size = New System.Drawing.Size(250, 19)
        Me.LyricSPFontText.TabIndex = 30
        '
        'WallPaperLabel
        '
        Me.WallPaperLabel.AutoSize = True
        Me.WallPaperLabel.Location = New System.Drawing.Point(310, 275)
        Me.WallPaperLabel.Name = "WallPaperLabel"
        Me.WallPaperLabel.Size = New System.Drawing.Size(90, 12)
        Me.WallPaperLabel.TabIndex = 31
        Me.WallPaperLabel.Text = "壁紙"
        '
        'WallPaperText
        '
        Me.WallPaperText.Location = New System.Drawing.Point(410, 272)
        Me.WallPaperText.Name = "WallPaperText"
        Me.WallPaperText.Size = New System.Drawing.Size(200, 19)
        Me.WallPaperText.TabIndex = 32
        '
        'WallPaperBtn
        '
        Me.WallPaperBtn.Location = New System.Drawing.Point(614, 271)
        Me.WallPaperBtn.Name = "WallPaperBtn"
        Me.WallPaperBtn.Size = New System.Drawing.Size(46, 21)
        Me.WallPaperBtn.TabIndex = 33
        Me.WallPaperBtn.Text = "参照"
        Me.WallPaperBtn.UseVisualStyleBackColor = True
        '
        'FontSizeLabel
        '
        Me.FontSizeLabel.AutoSize = True
        Me.FontSizeLabel.Location = New System.Drawing.Point(12, 265)
        Me.FontSizeLabel.Name = "FontSizeLabel"
        Me.FontSizeLabel.Size = New System.Drawing.Size(90, 12)
        Me.FontSizeLabel.TabIndex = 34
        Me.FontSizeLabel.Text = "文字サイズ"
        '
        'FontSizeNum
        '
        Me.FontSizeNum.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.FontSizeNum.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.FontSizeNum.Location = New System.Drawing.Point(110, 262)
        Me.FontSizeNum.Name = "FontSizeNum"
        Me.FontSizeNum.Size = New System.Drawing.Size(80, 19)
        Me.FontSizeNum.TabIndex = 35
        '
        'WidthLabel
        '
        Me.WidthLabel.AutoSize = True
        Me.WidthLabel.Location = New System.Drawing.Point(12, 291)
        Me.WidthLabel.Name = "WidthLabel"
        Me.WidthLabel.Size = New System.Drawing.Size(90, 12)
        Me.WidthLabel.TabIndex = 36
        Me.WidthLabel.Text = "幅"
        '
        'WidthNum
        '
        Me.WidthNum.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.WidthNum.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.WidthNum.Location = New System.Drawing.Point(110, 288)
        Me.WidthNum.Name = "WidthNum"
        Me.WidthNum.Size = New System.Drawing.Size(80, 19)
        Me.WidthNum.TabIndex = 37
        '
        'HeightLabel
        '
        Me.HeightLabel.AutoSize = True
        Me.HeightLabel.Location = New System.Drawing.Point(12, 317)
        Me.HeightLabel.Name = "HeightLabel"
        Me.HeightLabel.Size = New System.Drawing.Size(90, 12)
        Me.HeightLabel.TabIndex = 38
        Me.HeightLabel.Text = "高さ"
        '
        'HeightNum
        '
        Me.HeightNum.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.HeightNum.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.HeightNum.Location = New System.Drawing.Point(110, 314)
        Me.HeightNum.Name = "HeightNum"
        Me.HeightNum.Size = New System.Drawing.Size(80, 19)
        Me.HeightNum.TabIndex = 39
        '
        'LocationXLabel
        '
        Me.LocationXLabel.AutoSize = True
        Me.LocationXLabel.Location = New System.Drawing.Point(12, 343)
        Me.LocationXLabel.Name = "LocationXLabel"
        Me.LocationXLabel.Size = New System.Drawing.Size(90, 12)
        Me.LocationXLabel.TabIndex = 40
        Me.LocationXLabel.Text = "位置X"
        '
        'LocationXNum
        '
        Me.LocationXNum.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.LocationXNum.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.LocationXNum.Location = New System.Drawing.Point(110, 340)
        Me.LocationXNum.Name = "LocationXNum"
        Me.LocationXNum.Size = New System.Drawing.Size(80, 19)
        Me.LocationXNum.TabIndex = 41
        '
        'LocationYLabel
        '
        Me.LocationYLabel.AutoSize = True
        Me.LocationYLabel.Location = New System.Drawing.Point(12, 369)
        Me.LocationYLabel.Name = "LocationYLabel"
        Me.LocationYLabel.Size = New System.Drawing.Size(90, 12)
        Me.LocationYLabel.TabIndex = 42
        Me.LocationYLabel.Text = "位置Y"
        '
        'LocationYNum
        '
        Me.LocationYNum.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.LocationYNum.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.LocationYNum.Location = New System.Drawing.Point(110, 366)
        Me.LocationYNum.Name = "LocationYNum"
        Me.LocationYNum.Size = New System.Drawing.Size(80, 19)
        Me.LocationYNum.TabIndex = 43
        '
        'Color1Btn
        '
        Me.Color1Btn.Location = New System.Drawing.Point(310, 298)
        Me.Color1Btn.Name = "Color1Btn"
        Me.Color1Btn.Size = New System.Drawing.Size(120, 23)
        Me.Color1Btn.TabIndex = 44
        Me.Color1Btn.Text = "縁の色"
        Me.Color1Btn.UseVisualStyleBackColor = True
        '
        'Color2Btn
        '
        Me.Color2Btn.Location = New System.Drawing.Point(440, 298)
        Me.Color2Btn.Name = "Color2Btn"
        Me.Color2Btn.Size = New System.Drawing.Size(120, 23)
        Me.Color2Btn.TabIndex = 45
        Me.Color2Btn.Text = "文字の色"
        Me.Color2Btn.UseVisualStyleBackColor = True
        '
        'ApplyBtn
        '
        Me.ApplyBtn.Location = New System.Drawing.Point(590, 366)
        Me.ApplyBtn.Name = "ApplyBtn"
        Me.ApplyBtn.Size = New System.Drawing.Size(70, 23)
        Me.ApplyBtn.TabIndex = 46
        Me.ApplyBtn.Text = "適用"
        Me.ApplyBtn.UseVisualStyleBackColor = True
        '
        'LyricChrCustomize
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(672, 400)
        Me.Controls.Add(Me.ApplyBtn)
        Me.Controls.Add(Me.Color2Btn)
        Me.Controls.Add(Me.Color1Btn)
        Me.Controls.Add(Me.LocationYNum)
        Me.Controls.Add(Me.LocationYLabel)
        Me.Controls.Add(Me.LocationXNum)
        Me.Controls.Add(Me.LocationXLabel)
        Me.Controls.Add(Me.HeightNum)
        Me.Controls.Add(Me.HeightLabel)
        Me.Controls.Add(Me.WidthNum)
        Me.Controls.Add(Me.WidthLabel)
        Me.Controls.Add(Me.FontSizeNum)
        Me.Controls.Add(Me.FontSizeLabel)
        Me.Controls.Add(Me.WallPaperBtn)
        Me.Controls.Add(Me.WallPaperText)
        Me.Controls.Add(Me.WallPaperLabel)
        Me.Controls.Add(Me.LyricSPFontText)
        Me.Controls.Add(Me.LyricSPFontLabel)
        Me.Controls.Add(Me.LyricAAFontText)
        Me.Controls.Add(Me.LyricAAFontLabel)
        Me.Controls.Add(Me.LyricFontText)
        Me.Controls.Add(Me.LyricFontLabel)
        Me.Controls.Add(Me.LyricChr6Text)
        Me.Controls.Add(Me.LyricChr6Label)
        Me.Controls.Add(Me.LyricChr5Text)
        Me.Controls.Add(Me.LyricChr5Label)
        Me.Controls.Add(Me.LyricChr4Text)
        Me.Controls.Add(Me.LyricChr4Label)
        Me.Controls.Add(Me.LyricChr3Text)
        Me.Controls.Add(Me.LyricChr3Label)
        Me.Controls.Add(Me.LyricChr2Text)
        Me.Controls.Add(Me.LyricChr2Label)
        Me.Controls.Add(Me.LyricChrText)
        Me.Controls.Add(Me.LyricChrLabel)
        Me.Controls.Add(Me.LyricSoftText)
        Me.Controls.Add(Me.LyricSoftLabel)
        Me.Controls.Add(Me.AlignFarCheck)
        Me.Controls.Add(Me.LyricVerCheck)
        Me.Controls.Add(Me.LSONCheck)
        Me.Controls.Add(Me.StopShowCheck)
        Me.Controls.Add(Me.ID3Check)
        Me.Controls.Add(Me.ShowLyricCheck)
        Me.Controls.Add(Me.WLMShowCheck)
        Me.Controls.Add(Me.RankLinkCheck)
        Me.Controls.Add(Me.T7XSendCheck)
        Me.Controls.Add(Me.T7XBootCheck)
        Me.Controls.Add(Me.RepeatCheck)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "LyricChrCustomize"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設定画面"
        CType(Me.FontSizeNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WidthNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeightNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LocationXNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LocationYNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RepeatCheck As System.Windows.Forms.CheckBox
    Friend WithEvents T7XBootCheck As System.Windows.Forms.CheckBox
    Friend WithEvents T7XSendCheck As System.Windows.Forms.CheckBox
    Friend WithEvents RankLinkCheck As System.Windows.Forms.CheckBox
    Friend WithEvents WLMShowCheck As System.Windows.Forms.CheckBox
    Friend WithEvents ShowLyricCheck As System.Windows.Forms.CheckBox
    Friend WithEvents ID3Check As System.Windows.Forms.CheckBox
    Friend WithEvents StopShowCheck As System.Windows.Forms.CheckBox
    Friend WithEvents LSONCheck As System.Windows.Forms.CheckBox
    Friend WithEvents LyricVerCheck As System.Windows.Forms.CheckBox
    Friend WithEvents AlignFarCheck As System.Windows.Forms.CheckBox
    Friend WithEvents LyricSoftLabel As System.Windows.Forms.Label
    Friend WithEvents LyricSoftText As System.Windows.Forms.TextBox
    Friend WithEvents LyricChrLabel As System.Windows.Forms.Label
    Friend WithEvents LyricChrText As System.Windows.Forms.TextBox
    Friend WithEvents LyricChr2Label As System.Windows.Forms.Label
    Friend WithEvents LyricChr2Text As System.Windows.Forms.TextBox
    Friend WithEvents LyricChr3Label As System.Windows.Forms.Label
    Friend WithEvents LyricChr3Text As System.Windows.Forms.TextBox
    Friend WithEvents LyricChr4Label As System.Windows.Forms.Label
    Friend WithEvents LyricChr4Text As System.Windows.Forms.TextBox
    Friend WithEvents LyricChr5Label As System.Windows.Forms.Label
    Friend WithEvents LyricChr5Text As System.Windows.Forms.TextBox
    Friend WithEvents LyricChr6Label As System.Windows.Forms.Label
    Friend WithEvents LyricChr6Text As System.Windows.Forms.TextBox
    Friend WithEvents LyricFontLabel As System.Windows.Forms.Label
    Friend WithEvents LyricFontText As System.Windows.Forms.TextBox
    Friend WithEvents LyricAAFontLabel As System.Windows.Forms.Label
    Friend WithEvents LyricAAFontText As System.Windows.Forms.TextBox
    Friend WithEvents LyricSPFontLabel As System.Windows.Forms.Label
    Friend WithEvents LyricSPFontText As System.Windows.Forms.TextBox
    Friend WithEvents WallPaperLabel As System.Windows.Forms.Label
    Friend WithEvents WallPaperText As System.Windows.Forms.TextBox
    Friend WithEvents WallPaperBtn As System.Windows.Forms.Button
    Friend WithEvents FontSizeLabel As System.Windows.Forms.Label
    Friend WithEvents FontSizeNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents WidthLabel As System.Windows.Forms.Label
    Friend WithEvents WidthNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents HeightLabel As System.Windows.Forms.Label
    Friend WithEvents HeightNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents LocationXLabel As System.Windows.Forms.Label
    Friend WithEvents LocationXNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents LocationYLabel As System.Windows.Forms.Label
    Friend WithEvents LocationYNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents Color1Btn As System.Windows.Forms.Button
    Friend WithEvents Color2Btn As System.Windows.Forms.Button
    Friend WithEvents ApplyBtn As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
End Class
