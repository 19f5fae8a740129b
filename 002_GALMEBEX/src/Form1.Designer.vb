<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.LyricList = New System.Windows.Forms.ListBox()
        Me.LyricTimer = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.TestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OverTracker = New System.Windows.Forms.PictureBox()
        Me.UnderTracker = New System.Windows.Forms.PictureBox()
        Me.OverVolume = New System.Windows.Forms.PictureBox()
        Me.UnderVol = New System.Windows.Forms.PictureBox()
        Me.CmdStopBtn = New System.Windows.Forms.PictureBox()
        Me.CmdPlayBtn = New System.Windows.Forms.PictureBox()
        Me.CmdReBtn = New System.Windows.Forms.PictureBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.CMDPanel = New System.Windows.Forms.Panel()
        Me.TimeLabel = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FileFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.開くOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.履歴ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox2 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.再生曲のフォルダを開くToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.終了QToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.DPNXDTMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.スクリーン直書き歌詞を表示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.DPNX対応歌詞作成ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DPNX対応歌詞ツールToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DPNXSKNToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DPNXT7Xスキンモードver21対応スキン作成ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DPNXT7Xスキンモードver3対応スキン作成ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.取扱説明書の表示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Readmetxtの表示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DPNXのあるフォルダを開くToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.バージョン情報ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Version000ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.再生曲の歌詞をリロードToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.再生曲の歌詞を直接編集ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.おやすみタイマーToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OverTracker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnderTracker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OverVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnderVol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmdStopBtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmdPlayBtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmdReBtn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMDPanel.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "主要音楽データ|*.mp3;*.wma;*.wav;*.mid|全てのファイル|*.*"
        Me.OpenFileDialog1.Title = "音楽データを選んでください。"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(200, 100)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(400, 100)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "QUATAREL-S1X"
        Me.Label1.UseMnemonic = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'LyricList
        '
        Me.LyricList.FormattingEnabled = True
        Me.LyricList.ItemHeight = 12
        Me.LyricList.Location = New System.Drawing.Point(12, 428)
        Me.LyricList.Name = "LyricList"
        Me.LyricList.Size = New System.Drawing.Size(52, 52)
        Me.LyricList.TabIndex = 27
        Me.LyricList.TabStop = False
        Me.LyricList.Visible = False
        '
        'LyricTimer
        '
        Me.LyricTimer.Interval = 30
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Black
        Me.PictureBox1.ErrorImage = Nothing
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(200, 200)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.Filter = "画像ファイル|*.bmp;*.jpg;*.gif;*.png"
        Me.OpenFileDialog2.Title = "壁紙の変更"
        '
        'TestToolStripMenuItem
        '
        Me.TestToolStripMenuItem.Name = "TestToolStripMenuItem"
        Me.TestToolStripMenuItem.Size = New System.Drawing.Size(32, 19)
        '
        'GetToolStripMenuItem
        '
        Me.GetToolStripMenuItem.Name = "GetToolStripMenuItem"
        Me.GetToolStripMenuItem.Size = New System.Drawing.Size(32, 19)
        '
        'OverTracker
        '
        Me.OverTracker.BackColor = System.Drawing.Color.Transparent
        Me.OverTracker.ErrorImage = Nothing
        Me.OverTracker.Image = CType(resources.GetObject("OverTracker.Image"), System.Drawing.Image)
        Me.OverTracker.Location = New System.Drawing.Point(108, 84)
        Me.OverTracker.Name = "OverTracker"
        Me.OverTracker.Size = New System.Drawing.Size(278, 10)
        Me.OverTracker.TabIndex = 57
        Me.OverTracker.TabStop = False
        '
        'UnderTracker
        '
        Me.UnderTracker.BackColor = System.Drawing.Color.Transparent
        Me.UnderTracker.ErrorImage = Nothing
        Me.UnderTracker.Image = CType(resources.GetObject("UnderTracker.Image"), System.Drawing.Image)
        Me.UnderTracker.Location = New System.Drawing.Point(108, 84)
        Me.UnderTracker.Name = "UnderTracker"
        Me.UnderTracker.Size = New System.Drawing.Size(278, 10)
        Me.UnderTracker.TabIndex = 56
        Me.UnderTracker.TabStop = False
        '
        'OverVolume
        '
        Me.OverVolume.BackColor = System.Drawing.Color.Transparent
        Me.OverVolume.ErrorImage = Nothing
        Me.OverVolume.Image = CType(resources.GetObject("OverVolume.Image"), System.Drawing.Image)
        Me.OverVolume.Location = New System.Drawing.Point(78, 0)
        Me.OverVolume.Name = "OverVolume"
        Me.OverVolume.Size = New System.Drawing.Size(21, 0)
        Me.OverVolume.TabIndex = 54
        Me.OverVolume.TabStop = False
        '
        'UnderVol
        '
        Me.UnderVol.BackColor = System.Drawing.Color.Black
        Me.UnderVol.ErrorImage = Nothing
        Me.UnderVol.Image = CType(resources.GetObject("UnderVol.Image"), System.Drawing.Image)
        Me.UnderVol.Location = New System.Drawing.Point(78, 0)
        Me.UnderVol.Name = "UnderVol"
        Me.UnderVol.Size = New System.Drawing.Size(21, 100)
        Me.UnderVol.TabIndex = 55
        Me.UnderVol.TabStop = False
        '
        'CmdStopBtn
        '
        Me.CmdStopBtn.BackColor = System.Drawing.Color.Transparent
        Me.CmdStopBtn.ErrorImage = Nothing
        Me.CmdStopBtn.Location = New System.Drawing.Point(46, 72)
        Me.CmdStopBtn.Name = "CmdStopBtn"
        Me.CmdStopBtn.Size = New System.Drawing.Size(18, 18)
        Me.CmdStopBtn.TabIndex = 52
        Me.CmdStopBtn.TabStop = False
        '
        'CmdPlayBtn
        '
        Me.CmdPlayBtn.BackColor = System.Drawing.Color.Transparent
        Me.CmdPlayBtn.ErrorImage = Nothing
        Me.CmdPlayBtn.Location = New System.Drawing.Point(21, 16)
        Me.CmdPlayBtn.Name = "CmdPlayBtn"
        Me.CmdPlayBtn.Size = New System.Drawing.Size(36, 37)
        Me.CmdPlayBtn.TabIndex = 51
        Me.CmdPlayBtn.TabStop = False
        '
        'CmdReBtn
        '
        Me.CmdReBtn.BackColor = System.Drawing.Color.Transparent
        Me.CmdReBtn.ErrorImage = Nothing
        Me.CmdReBtn.Location = New System.Drawing.Point(7, 70)
        Me.CmdReBtn.Name = "CmdReBtn"
        Me.CmdReBtn.Size = New System.Drawing.Size(24, 24)
        Me.CmdReBtn.TabIndex = 50
        Me.CmdReBtn.TabStop = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.Yellow
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Yellow
        Me.LinkLabel1.Location = New System.Drawing.Point(109, 55)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(66, 12)
        Me.LinkLabel1.TabIndex = 34
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "QUATAREL-S100"
        Me.LinkLabel1.VisitedLinkColor = System.Drawing.Color.Yellow
        '
        'CMDPanel
        '
        Me.CMDPanel.BackgroundImage = CType(resources.GetObject("CMDPanel.BackgroundImage"), System.Drawing.Image)
        Me.CMDPanel.Controls.Add(Me.TimeLabel)
        Me.CMDPanel.Controls.Add(Me.CmdPlayBtn)
        Me.CMDPanel.Controls.Add(Me.OverTracker)
        Me.CMDPanel.Controls.Add(Me.CmdReBtn)
        Me.CMDPanel.Controls.Add(Me.UnderTracker)
        Me.CMDPanel.Controls.Add(Me.OverVolume)
        Me.CMDPanel.Controls.Add(Me.LinkLabel1)
        Me.CMDPanel.Controls.Add(Me.UnderVol)
        Me.CMDPanel.Controls.Add(Me.CmdStopBtn)
        Me.CMDPanel.Location = New System.Drawing.Point(200, 0)
        Me.CMDPanel.Name = "CMDPanel"
        Me.CMDPanel.Size = New System.Drawing.Size(400, 100)
        Me.CMDPanel.TabIndex = 34
        '
        'TimeLabel
        '
        Me.TimeLabel.BackColor = System.Drawing.Color.Transparent
        Me.TimeLabel.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TimeLabel.ForeColor = System.Drawing.Color.Yellow
        Me.TimeLabel.Location = New System.Drawing.Point(108, 67)
        Me.TimeLabel.Name = "TimeLabel"
        Me.TimeLabel.Size = New System.Drawing.Size(146, 17)
        Me.TimeLabel.TabIndex = 58
        Me.TimeLabel.Text = "0:00 / 0:00"
        Me.TimeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileFToolStripMenuItem, Me.OptionOToolStripMenuItem, Me.ToolStripMenuItem7, Me.DPNXDTMToolStripMenuItem, Me.DPNXSKNToolStripMenuItem, Me.ToolStripMenuItem8, Me.HelpHToolStripMenuItem, Me.ToolStripMenuItem9, Me.おやすみタイマーToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(173, 176)
        '
        'FileFToolStripMenuItem
        '
        Me.FileFToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.開くOToolStripMenuItem, Me.ToolStripMenuItem4, Me.履歴ToolStripMenuItem, Me.ToolStripMenuItem1, Me.再生曲のフォルダを開くToolStripMenuItem, Me.ToolStripMenuItem2, Me.終了QToolStripMenuItem})
        Me.FileFToolStripMenuItem.Name = "FileFToolStripMenuItem"
        Me.FileFToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.FileFToolStripMenuItem.Text = "ファイル"
        '
        '開くOToolStripMenuItem
        '
        Me.開くOToolStripMenuItem.Name = "開くOToolStripMenuItem"
        Me.開くOToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.開くOToolStripMenuItem.Text = "開く"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(208, 22)
        Me.ToolStripMenuItem4.Text = "URLから開く"
        '
        '履歴ToolStripMenuItem
        '
        Me.履歴ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripComboBox2})
        Me.履歴ToolStripMenuItem.Name = "履歴ToolStripMenuItem"
        Me.履歴ToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.履歴ToolStripMenuItem.Text = "履歴"
        '
        'ToolStripComboBox2
        '
        Me.ToolStripComboBox2.BackColor = System.Drawing.Color.Black
        Me.ToolStripComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBox2.DropDownWidth = 600
        Me.ToolStripComboBox2.ForeColor = System.Drawing.Color.Yellow
        Me.ToolStripComboBox2.Name = "ToolStripComboBox2"
        Me.ToolStripComboBox2.Size = New System.Drawing.Size(300, 26)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(205, 6)
        '
        '再生曲のフォルダを開くToolStripMenuItem
        '
        Me.再生曲のフォルダを開くToolStripMenuItem.Name = "再生曲のフォルダを開くToolStripMenuItem"
        Me.再生曲のフォルダを開くToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.再生曲のフォルダを開くToolStripMenuItem.Text = "再生曲のフォルダを開く"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(205, 6)
        '
        '終了QToolStripMenuItem
        '
        Me.終了QToolStripMenuItem.Name = "終了QToolStripMenuItem"
        Me.終了QToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.終了QToolStripMenuItem.Text = "終了"
        '
        'OptionOToolStripMenuItem
        '
        Me.OptionOToolStripMenuItem.Name = "OptionOToolStripMenuItem"
        Me.OptionOToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.OptionOToolStripMenuItem.Text = "設定画面を開く"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(157, 6)
        '
        'DPNXDTMToolStripMenuItem
        '
        Me.DPNXDTMToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.スクリーン直書き歌詞を表示ToolStripMenuItem, Me.ToolStripMenuItem6, Me.DPNX対応歌詞作成ToolStripMenuItem, Me.DPNX対応歌詞ツールToolStripMenuItem, Me.ToolStripMenuItem5, Me.再生曲の歌詞をリロードToolStripMenuItem, Me.再生曲の歌詞を直接編集ToolStripMenuItem})
        Me.DPNXDTMToolStripMenuItem.Name = "DPNXDTMToolStripMenuItem"
        Me.DPNXDTMToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.DPNXDTMToolStripMenuItem.Text = "QUATAREL-LRC"
        '
        'スクリーン直書き歌詞を表示ToolStripMenuItem
        '
        Me.スクリーン直書き歌詞を表示ToolStripMenuItem.Name = "スクリーン直書き歌詞を表示ToolStripMenuItem"
        Me.スクリーン直書き歌詞を表示ToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.スクリーン直書き歌詞を表示ToolStripMenuItem.Text = "スクリーン直書き歌詞を表示"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(229, 6)
        '
        'DPNX対応歌詞作成ToolStripMenuItem
        '
        Me.DPNX対応歌詞作成ToolStripMenuItem.Name = "DPNX対応歌詞作成ToolStripMenuItem"
        Me.DPNX対応歌詞作成ToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.DPNX対応歌詞作成ToolStripMenuItem.Text = "DPNX対応歌詞作成"
        '
        'DPNX対応歌詞ツールToolStripMenuItem
        '
        Me.DPNX対応歌詞ツールToolStripMenuItem.Name = "DPNX対応歌詞ツールToolStripMenuItem"
        Me.DPNX対応歌詞ツールToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.DPNX対応歌詞ツールToolStripMenuItem.Text = "DPNX文字列ツール"
        '
        'DPNXSKNToolStripMenuItem
        '
        Me.DPNXSKNToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DPNXT7Xスキンモードver21対応スキン作成ToolStripMenuItem, Me.DPNXT7Xスキンモードver3対応スキン作成ToolStripMenuItem})
        Me.DPNXSKNToolStripMenuItem.Name = "DPNXSKNToolStripMenuItem"
        Me.DPNXSKNToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.DPNXSKNToolStripMenuItem.Text = "QUATAREL-SKN"
        '
        'DPNXT7Xスキンモードver21対応スキン作成ToolStripMenuItem
        '
        Me.DPNXT7Xスキンモードver21対応スキン作成ToolStripMenuItem.Name = "DPNXT7Xスキンモードver21対応スキン作成ToolStripMenuItem"
        Me.DPNXT7Xスキンモードver21対応スキン作成ToolStripMenuItem.Size = New System.Drawing.Size(329, 22)
        Me.DPNXT7Xスキンモードver21対応スキン作成ToolStripMenuItem.Text = "QUATAREL-T7Xスキンモードver2.1対応スキン作成"
        '
        'DPNXT7Xスキンモードver3対応スキン作成ToolStripMenuItem
        '
        Me.DPNXT7Xスキンモードver3対応スキン作成ToolStripMenuItem.Name = "DPNXT7Xスキンモードver3対応スキン作成ToolStripMenuItem"
        Me.DPNXT7Xスキンモードver3対応スキン作成ToolStripMenuItem.Size = New System.Drawing.Size(329, 22)
        Me.DPNXT7Xスキンモードver3対応スキン作成ToolStripMenuItem.Text = "QUATAREL-T7Xスキンモードver.3対応スキン作成"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(157, 6)
        '
        'HelpHToolStripMenuItem
        '
        Me.HelpHToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.取扱説明書の表示ToolStripMenuItem, Me.Readmetxtの表示ToolStripMenuItem, Me.DPNXのあるフォルダを開くToolStripMenuItem, Me.バージョン情報ToolStripMenuItem})
        Me.HelpHToolStripMenuItem.Name = "HelpHToolStripMenuItem"
        Me.HelpHToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.HelpHToolStripMenuItem.Text = "ヘルプ"
        '
        '取扱説明書の表示ToolStripMenuItem
        '
        Me.取扱説明書の表示ToolStripMenuItem.Name = "取扱説明書の表示ToolStripMenuItem"
        Me.取扱説明書の表示ToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.取扱説明書の表示ToolStripMenuItem.Text = "取扱説明書の表示"
        '
        'Readmetxtの表示ToolStripMenuItem
        '
        Me.Readmetxtの表示ToolStripMenuItem.Name = "Readmetxtの表示ToolStripMenuItem"
        Me.Readmetxtの表示ToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.Readmetxtの表示ToolStripMenuItem.Text = "readme.txtの表示"
        '
        'DPNXのあるフォルダを開くToolStripMenuItem
        '
        Me.DPNXのあるフォルダを開くToolStripMenuItem.Name = "DPNXのあるフォルダを開くToolStripMenuItem"
        Me.DPNXのあるフォルダを開くToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.DPNXのあるフォルダを開くToolStripMenuItem.Text = "DPNXのあるフォルダを開く"
        '
        'バージョン情報ToolStripMenuItem
        '
        Me.バージョン情報ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Version000ToolStripMenuItem})
        Me.バージョン情報ToolStripMenuItem.Name = "バージョン情報ToolStripMenuItem"
        Me.バージョン情報ToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.バージョン情報ToolStripMenuItem.Text = "バージョン情報"
        '
        'Version000ToolStripMenuItem
        '
        Me.Version000ToolStripMenuItem.Name = "Version000ToolStripMenuItem"
        Me.Version000ToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.Version000ToolStripMenuItem.Text = "QUATAREL-S100"
        '
        '再生曲の歌詞をリロードToolStripMenuItem
        '
        Me.再生曲の歌詞をリロードToolStripMenuItem.Name = "再生曲の歌詞をリロードToolStripMenuItem"
        Me.再生曲の歌詞をリロードToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.再生曲の歌詞をリロードToolStripMenuItem.Text = "再生曲の歌詞をリロード"
        '
        '再生曲の歌詞を直接編集ToolStripMenuItem
        '
        Me.再生曲の歌詞を直接編集ToolStripMenuItem.Name = "再生曲の歌詞を直接編集ToolStripMenuItem"
        Me.再生曲の歌詞を直接編集ToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.再生曲の歌詞を直接編集ToolStripMenuItem.Text = "再生曲の歌詞を直接編集"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(229, 6)
        '
        'おやすみタイマーToolStripMenuItem
        '
        Me.おやすみタイマーToolStripMenuItem.Name = "おやすみタイマーToolStripMenuItem"
        Me.おやすみタイマーToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.おやすみタイマーToolStripMenuItem.Text = "おやすみタイマー"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(169, 6)
        '
        'Form1
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(600, 199)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.CMDPanel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LyricList)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "QUATAREL-S1X"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OverTracker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnderTracker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OverVolume, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnderVol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmdStopBtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmdPlayBtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmdReBtn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMDPanel.ResumeLayout(False)
        Me.CMDPanel.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents LyricList As System.Windows.Forms.ListBox
    Friend WithEvents LyricTimer As System.Windows.Forms.Timer
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents CmdStopBtn As System.Windows.Forms.PictureBox
    Friend WithEvents CmdPlayBtn As System.Windows.Forms.PictureBox
    Friend WithEvents CmdReBtn As System.Windows.Forms.PictureBox
    Friend WithEvents OverVolume As System.Windows.Forms.PictureBox
    Friend WithEvents UnderVol As System.Windows.Forms.PictureBox
    Friend WithEvents UnderTracker As System.Windows.Forms.PictureBox
    Friend WithEvents OverTracker As System.Windows.Forms.PictureBox
    Friend WithEvents CMDPanel As System.Windows.Forms.Panel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents FileFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 開くOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 履歴ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBox2 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 終了QToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DPNXDTMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DPNX対応歌詞作成ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpHToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 取扱説明書の表示ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Readmetxtの表示ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DPNXのあるフォルダを開くToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents バージョン情報ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Version000ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimeLabel As System.Windows.Forms.Label
    Friend WithEvents DPNX対応歌詞ツールToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 再生曲のフォルダを開くToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DPNXSKNToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents スクリーン直書き歌詞を表示ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DPNXT7Xスキンモードver21対応スキン作成ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DPNXT7Xスキンモードver3対応スキン作成ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 再生曲の歌詞をリロードToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 再生曲の歌詞を直接編集ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents おやすみタイマーToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
