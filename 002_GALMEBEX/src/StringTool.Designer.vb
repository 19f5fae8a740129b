<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StringTool
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.NoteSendBtn = New System.Windows.Forms.Button
        Me.NoteLoadBtn = New System.Windows.Forms.Button
        Me.Notepad = New System.Windows.Forms.TextBox
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.MLResultText = New System.Windows.Forms.TextBox
        Me.MLBtn = New System.Windows.Forms.Button
        Me.MLText = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.UnionSaveBtn = New System.Windows.Forms.Button
        Me.LyricUnionList = New System.Windows.Forms.ListBox
        Me.UnionButton = New System.Windows.Forms.Button
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.LyricBList = New System.Windows.Forms.ListBox
        Me.LyricAList = New System.Windows.Forms.ListBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.AnimeResultText = New System.Windows.Forms.TextBox
        Me.AnimeGenBtn = New System.Windows.Forms.Button
        Me.AnimeSelect = New System.Windows.Forms.ComboBox
        Me.AnimeFromText = New System.Windows.Forms.TextBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.TimeAddCalc = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.BPMCalc = New System.Windows.Forms.Button
        Me.BPM = New System.Windows.Forms.NumericUpDown
        Me.TimeEnd = New System.Windows.Forms.NumericUpDown
        Me.TimeAdd = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.TimeStart = New System.Windows.Forms.NumericUpDown
        Me.TimeAddMode = New System.Windows.Forms.RadioButton
        Me.TimeEndMode = New System.Windows.Forms.RadioButton
        Me.TimeText = New System.Windows.Forms.TextBox
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.Label5 = New System.Windows.Forms.Label
        Me.FadeCount = New System.Windows.Forms.NumericUpDown
        Me.FadeBtn = New System.Windows.Forms.Button
        Me.FadeText = New System.Windows.Forms.TextBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.AttachGroup = New System.Windows.Forms.GroupBox
        Me.AttachPanel = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.AttachList = New System.Windows.Forms.ListBox
        Me.StringFont = New System.Windows.Forms.ComboBox
        Me.SaveUnion = New System.Windows.Forms.SaveFileDialog
        Me.FadeChr = New System.Windows.Forms.TextBox
        Me.FadeBlend = New System.Windows.Forms.CheckBox
        Me.TabControl1.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.BPM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeStart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        CType(Me.FadeCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.AttachGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(624, 411)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.NoteSendBtn)
        Me.TabPage6.Controls.Add(Me.NoteLoadBtn)
        Me.TabPage6.Controls.Add(Me.Notepad)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(616, 385)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "直接編集"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'NoteSendBtn
        '
        Me.NoteSendBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.NoteSendBtn.Location = New System.Drawing.Point(183, 363)
        Me.NoteSendBtn.Name = "NoteSendBtn"
        Me.NoteSendBtn.Size = New System.Drawing.Size(174, 21)
        Me.NoteSendBtn.TabIndex = 2
        Me.NoteSendBtn.Text = "歌詞作成ツールのリストに転送"
        Me.NoteSendBtn.UseVisualStyleBackColor = True
        '
        'NoteLoadBtn
        '
        Me.NoteLoadBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.NoteLoadBtn.Location = New System.Drawing.Point(3, 363)
        Me.NoteLoadBtn.Name = "NoteLoadBtn"
        Me.NoteLoadBtn.Size = New System.Drawing.Size(174, 21)
        Me.NoteLoadBtn.TabIndex = 1
        Me.NoteLoadBtn.Text = "歌詞作成ツールのリストから読込"
        Me.NoteLoadBtn.UseVisualStyleBackColor = True
        '
        'Notepad
        '
        Me.Notepad.AllowDrop = True
        Me.Notepad.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Notepad.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Notepad.Location = New System.Drawing.Point(3, 3)
        Me.Notepad.MaxLength = 262140
        Me.Notepad.Multiline = True
        Me.Notepad.Name = "Notepad"
        Me.Notepad.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Notepad.Size = New System.Drawing.Size(610, 354)
        Me.Notepad.TabIndex = 0
        Me.Notepad.WordWrap = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.MLResultText)
        Me.TabPage1.Controls.Add(Me.MLBtn)
        Me.TabPage1.Controls.Add(Me.MLText)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(616, 385)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "複数行１行化"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'MLResultText
        '
        Me.MLResultText.AcceptsReturn = True
        Me.MLResultText.AcceptsTab = True
        Me.MLResultText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MLResultText.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MLResultText.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MLResultText.Location = New System.Drawing.Point(116, 359)
        Me.MLResultText.Name = "MLResultText"
        Me.MLResultText.ReadOnly = True
        Me.MLResultText.Size = New System.Drawing.Size(497, 22)
        Me.MLResultText.TabIndex = 5
        '
        'MLBtn
        '
        Me.MLBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MLBtn.Location = New System.Drawing.Point(3, 361)
        Me.MLBtn.Name = "MLBtn"
        Me.MLBtn.Size = New System.Drawing.Size(107, 21)
        Me.MLBtn.TabIndex = 4
        Me.MLBtn.Text = "１行化→"
        Me.MLBtn.UseVisualStyleBackColor = True
        '
        'MLText
        '
        Me.MLText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MLText.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MLText.Location = New System.Drawing.Point(3, 3)
        Me.MLText.MaxLength = 262140
        Me.MLText.Multiline = True
        Me.MLText.Name = "MLText"
        Me.MLText.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.MLText.Size = New System.Drawing.Size(610, 352)
        Me.MLText.TabIndex = 3
        Me.MLText.WordWrap = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.UnionSaveBtn)
        Me.TabPage2.Controls.Add(Me.LyricUnionList)
        Me.TabPage2.Controls.Add(Me.UnionButton)
        Me.TabPage2.Controls.Add(Me.ComboBox1)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.LyricBList)
        Me.TabPage2.Controls.Add(Me.LyricAList)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(616, 385)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "歌詞結合"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'UnionSaveBtn
        '
        Me.UnionSaveBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UnionSaveBtn.Location = New System.Drawing.Point(519, 357)
        Me.UnionSaveBtn.Name = "UnionSaveBtn"
        Me.UnionSaveBtn.Size = New System.Drawing.Size(89, 20)
        Me.UnionSaveBtn.TabIndex = 13
        Me.UnionSaveBtn.Text = "保存する"
        Me.UnionSaveBtn.UseVisualStyleBackColor = True
        '
        'LyricUnionList
        '
        Me.LyricUnionList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LyricUnionList.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LyricUnionList.FormattingEnabled = True
        Me.LyricUnionList.ItemHeight = 12
        Me.LyricUnionList.Location = New System.Drawing.Point(8, 258)
        Me.LyricUnionList.Name = "LyricUnionList"
        Me.LyricUnionList.Size = New System.Drawing.Size(600, 88)
        Me.LyricUnionList.TabIndex = 12
        '
        'UnionButton
        '
        Me.UnionButton.Location = New System.Drawing.Point(519, 232)
        Me.UnionButton.Name = "UnionButton"
        Me.UnionButton.Size = New System.Drawing.Size(89, 20)
        Me.UnionButton.TabIndex = 11
        Me.UnionButton.Text = "結合する"
        Me.UnionButton.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"<BR>", " "})
        Me.ComboBox1.Location = New System.Drawing.Point(61, 232)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(233, 20)
        Me.ComboBox1.TabIndex = 10
        Me.ComboBox1.Text = "<BR>"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 235)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 12)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "結合子："
        '
        'LyricBList
        '
        Me.LyricBList.AllowDrop = True
        Me.LyricBList.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LyricBList.FormattingEnabled = True
        Me.LyricBList.ItemHeight = 12
        Me.LyricBList.Location = New System.Drawing.Point(300, 6)
        Me.LyricBList.Name = "LyricBList"
        Me.LyricBList.Size = New System.Drawing.Size(308, 220)
        Me.LyricBList.TabIndex = 8
        '
        'LyricAList
        '
        Me.LyricAList.AllowDrop = True
        Me.LyricAList.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LyricAList.FormattingEnabled = True
        Me.LyricAList.ItemHeight = 12
        Me.LyricAList.Location = New System.Drawing.Point(8, 6)
        Me.LyricAList.Name = "LyricAList"
        Me.LyricAList.Size = New System.Drawing.Size(286, 220)
        Me.LyricAList.TabIndex = 7
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.AnimeResultText)
        Me.TabPage3.Controls.Add(Me.AnimeGenBtn)
        Me.TabPage3.Controls.Add(Me.AnimeSelect)
        Me.TabPage3.Controls.Add(Me.AnimeFromText)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(616, 385)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "アニメーション作成"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'AnimeResultText
        '
        Me.AnimeResultText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AnimeResultText.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AnimeResultText.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AnimeResultText.Location = New System.Drawing.Point(3, 57)
        Me.AnimeResultText.MaxLength = 262140
        Me.AnimeResultText.Multiline = True
        Me.AnimeResultText.Name = "AnimeResultText"
        Me.AnimeResultText.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.AnimeResultText.Size = New System.Drawing.Size(610, 325)
        Me.AnimeResultText.TabIndex = 4
        Me.AnimeResultText.WordWrap = False
        '
        'AnimeGenBtn
        '
        Me.AnimeGenBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AnimeGenBtn.Location = New System.Drawing.Point(489, 31)
        Me.AnimeGenBtn.Name = "AnimeGenBtn"
        Me.AnimeGenBtn.Size = New System.Drawing.Size(124, 20)
        Me.AnimeGenBtn.TabIndex = 2
        Me.AnimeGenBtn.Text = "→作成↓"
        Me.AnimeGenBtn.UseVisualStyleBackColor = True
        '
        'AnimeSelect
        '
        Me.AnimeSelect.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AnimeSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AnimeSelect.FormattingEnabled = True
        Me.AnimeSelect.Items.AddRange(New Object() {"一文字ずつ現れる（後ろに追加）", "一文字ずつアンダースコアを表示して現れる（後ろに追加）", "後ろから現れて前にスライドして現れる（等幅フォント指定推奨）半角専用", "後ろから現れて前にスライドして現れる（等幅フォント指定推奨）全角専用", "一文字ずつ前からスペースに置換（等幅フォント指定推奨）半角専用", "一文字ずつ前からスペースに置換（等幅フォント指定推奨）全角専用", "一文字ずつ前から消えていく（前にスライドして消えていく）"})
        Me.AnimeSelect.Location = New System.Drawing.Point(3, 31)
        Me.AnimeSelect.Name = "AnimeSelect"
        Me.AnimeSelect.Size = New System.Drawing.Size(480, 20)
        Me.AnimeSelect.TabIndex = 1
        '
        'AnimeFromText
        '
        Me.AnimeFromText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AnimeFromText.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AnimeFromText.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AnimeFromText.Location = New System.Drawing.Point(3, 3)
        Me.AnimeFromText.Name = "AnimeFromText"
        Me.AnimeFromText.Size = New System.Drawing.Size(610, 22)
        Me.AnimeFromText.TabIndex = 0
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.TimeAddCalc)
        Me.TabPage5.Controls.Add(Me.Label4)
        Me.TabPage5.Controls.Add(Me.BPMCalc)
        Me.TabPage5.Controls.Add(Me.BPM)
        Me.TabPage5.Controls.Add(Me.TimeEnd)
        Me.TabPage5.Controls.Add(Me.TimeAdd)
        Me.TabPage5.Controls.Add(Me.Label3)
        Me.TabPage5.Controls.Add(Me.TimeStart)
        Me.TabPage5.Controls.Add(Me.TimeAddMode)
        Me.TabPage5.Controls.Add(Me.TimeEndMode)
        Me.TabPage5.Controls.Add(Me.TimeText)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(616, 385)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "演算時間割当"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TimeAddCalc
        '
        Me.TimeAddCalc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TimeAddCalc.Location = New System.Drawing.Point(519, 347)
        Me.TimeAddCalc.Name = "TimeAddCalc"
        Me.TimeAddCalc.Size = New System.Drawing.Size(94, 35)
        Me.TimeAddCalc.TabIndex = 15
        Me.TimeAddCalc.Text = "演算時間割当"
        Me.TimeAddCalc.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(519, 171)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "BPM"
        '
        'BPMCalc
        '
        Me.BPMCalc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BPMCalc.Location = New System.Drawing.Point(521, 146)
        Me.BPMCalc.Name = "BPMCalc"
        Me.BPMCalc.Size = New System.Drawing.Size(92, 22)
        Me.BPMCalc.TabIndex = 13
        Me.BPMCalc.Text = "BPMから計算"
        Me.BPMCalc.UseVisualStyleBackColor = True
        '
        'BPM
        '
        Me.BPM.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BPM.DecimalPlaces = 2
        Me.BPM.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BPM.Location = New System.Drawing.Point(521, 186)
        Me.BPM.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.BPM.Name = "BPM"
        Me.BPM.Size = New System.Drawing.Size(92, 22)
        Me.BPM.TabIndex = 12
        Me.BPM.Value = New Decimal(New Integer() {15000, 0, 0, 131072})
        '
        'TimeEnd
        '
        Me.TimeEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TimeEnd.DecimalPlaces = 2
        Me.TimeEnd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TimeEnd.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.TimeEnd.Location = New System.Drawing.Point(521, 68)
        Me.TimeEnd.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.TimeEnd.Name = "TimeEnd"
        Me.TimeEnd.Size = New System.Drawing.Size(92, 22)
        Me.TimeEnd.TabIndex = 11
        Me.TimeEnd.Value = New Decimal(New Integer() {1000, 0, 0, 131072})
        '
        'TimeAdd
        '
        Me.TimeAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TimeAdd.DecimalPlaces = 4
        Me.TimeAdd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TimeAdd.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.TimeAdd.Location = New System.Drawing.Point(521, 118)
        Me.TimeAdd.Name = "TimeAdd"
        Me.TimeAdd.Size = New System.Drawing.Size(92, 22)
        Me.TimeAdd.TabIndex = 10
        Me.TimeAdd.Value = New Decimal(New Integer() {10, 0, 0, 131072})
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(519, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "開始時間"
        '
        'TimeStart
        '
        Me.TimeStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TimeStart.DecimalPlaces = 2
        Me.TimeStart.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TimeStart.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.TimeStart.Location = New System.Drawing.Point(521, 18)
        Me.TimeStart.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.TimeStart.Name = "TimeStart"
        Me.TimeStart.Size = New System.Drawing.Size(92, 22)
        Me.TimeStart.TabIndex = 8
        '
        'TimeAddMode
        '
        Me.TimeAddMode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TimeAddMode.AutoSize = True
        Me.TimeAddMode.Location = New System.Drawing.Point(521, 96)
        Me.TimeAddMode.Name = "TimeAddMode"
        Me.TimeAddMode.Size = New System.Drawing.Size(95, 16)
        Me.TimeAddMode.TabIndex = 7
        Me.TimeAddMode.Text = "加算時間指定"
        Me.TimeAddMode.UseVisualStyleBackColor = True
        '
        'TimeEndMode
        '
        Me.TimeEndMode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TimeEndMode.AutoSize = True
        Me.TimeEndMode.Checked = True
        Me.TimeEndMode.Location = New System.Drawing.Point(521, 46)
        Me.TimeEndMode.Name = "TimeEndMode"
        Me.TimeEndMode.Size = New System.Drawing.Size(95, 16)
        Me.TimeEndMode.TabIndex = 6
        Me.TimeEndMode.TabStop = True
        Me.TimeEndMode.Text = "終了時間指定"
        Me.TimeEndMode.UseVisualStyleBackColor = True
        '
        'TimeText
        '
        Me.TimeText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TimeText.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TimeText.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TimeText.Location = New System.Drawing.Point(3, 3)
        Me.TimeText.MaxLength = 262140
        Me.TimeText.Multiline = True
        Me.TimeText.Name = "TimeText"
        Me.TimeText.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TimeText.Size = New System.Drawing.Size(510, 379)
        Me.TimeText.TabIndex = 5
        Me.TimeText.WordWrap = False
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.FadeBlend)
        Me.TabPage7.Controls.Add(Me.FadeChr)
        Me.TabPage7.Controls.Add(Me.Label5)
        Me.TabPage7.Controls.Add(Me.FadeCount)
        Me.TabPage7.Controls.Add(Me.FadeBtn)
        Me.TabPage7.Controls.Add(Me.FadeText)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(616, 385)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "♪"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(545, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 54)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "玄人" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "専用"
        '
        'FadeCount
        '
        Me.FadeCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FadeCount.DecimalPlaces = 2
        Me.FadeCount.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.FadeCount.Location = New System.Drawing.Point(546, 303)
        Me.FadeCount.Maximum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.FadeCount.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.FadeCount.Name = "FadeCount"
        Me.FadeCount.Size = New System.Drawing.Size(66, 19)
        Me.FadeCount.TabIndex = 8
        Me.FadeCount.Value = New Decimal(New Integer() {3, 0, 0, 131072})
        '
        'FadeBtn
        '
        Me.FadeBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FadeBtn.Location = New System.Drawing.Point(546, 353)
        Me.FadeBtn.Name = "FadeBtn"
        Me.FadeBtn.Size = New System.Drawing.Size(67, 29)
        Me.FadeBtn.TabIndex = 7
        Me.FadeBtn.Text = "適用"
        Me.FadeBtn.UseVisualStyleBackColor = True
        '
        'FadeText
        '
        Me.FadeText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FadeText.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FadeText.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FadeText.Location = New System.Drawing.Point(3, 3)
        Me.FadeText.MaxLength = 262140
        Me.FadeText.Multiline = True
        Me.FadeText.Name = "FadeText"
        Me.FadeText.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.FadeText.Size = New System.Drawing.Size(537, 379)
        Me.FadeText.TabIndex = 6
        Me.FadeText.WordWrap = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.AttachGroup)
        Me.TabPage4.Controls.Add(Me.Label2)
        Me.TabPage4.Controls.Add(Me.AttachList)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(616, 385)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "歌詞一括アタッチ"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'AttachGroup
        '
        Me.AttachGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AttachGroup.Controls.Add(Me.AttachPanel)
        Me.AttachGroup.Location = New System.Drawing.Point(3, 251)
        Me.AttachGroup.Name = "AttachGroup"
        Me.AttachGroup.Size = New System.Drawing.Size(608, 132)
        Me.AttachGroup.TabIndex = 6
        Me.AttachGroup.TabStop = False
        Me.AttachGroup.Text = "２．"
        '
        'AttachPanel
        '
        Me.AttachPanel.AllowDrop = True
        Me.AttachPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AttachPanel.Location = New System.Drawing.Point(3, 15)
        Me.AttachPanel.Name = "AttachPanel"
        Me.AttachPanel.Size = New System.Drawing.Size(602, 114)
        Me.AttachPanel.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(1, 236)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(220, 12)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "１．　↑歌詞データを複数ドラッグアンドドロップ"
        '
        'AttachList
        '
        Me.AttachList.AllowDrop = True
        Me.AttachList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AttachList.FormattingEnabled = True
        Me.AttachList.ItemHeight = 12
        Me.AttachList.Location = New System.Drawing.Point(3, 3)
        Me.AttachList.Name = "AttachList"
        Me.AttachList.Size = New System.Drawing.Size(610, 220)
        Me.AttachList.Sorted = True
        Me.AttachList.TabIndex = 4
        '
        'StringFont
        '
        Me.StringFont.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.StringFont.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.StringFont.FormattingEnabled = True
        Me.StringFont.Location = New System.Drawing.Point(7, 417)
        Me.StringFont.Name = "StringFont"
        Me.StringFont.Size = New System.Drawing.Size(232, 20)
        Me.StringFont.TabIndex = 1
        '
        'SaveUnion
        '
        Me.SaveUnion.DefaultExt = "lrc"
        Me.SaveUnion.Filter = ".neX歌詞(*.lrc)|*.lrc"
        Me.SaveUnion.OverwritePrompt = False
        '
        'FadeChr
        '
        Me.FadeChr.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FadeChr.Location = New System.Drawing.Point(546, 328)
        Me.FadeChr.Name = "FadeChr"
        Me.FadeChr.Size = New System.Drawing.Size(67, 19)
        Me.FadeChr.TabIndex = 12
        Me.FadeChr.Text = "♪"
        '
        'FadeBlend
        '
        Me.FadeBlend.AutoSize = True
        Me.FadeBlend.Checked = True
        Me.FadeBlend.CheckState = System.Windows.Forms.CheckState.Checked
        Me.FadeBlend.Location = New System.Drawing.Point(546, 281)
        Me.FadeBlend.Name = "FadeBlend"
        Me.FadeBlend.Size = New System.Drawing.Size(60, 16)
        Me.FadeBlend.TabIndex = 13
        Me.FadeBlend.Text = "ブレンド"
        Me.FadeBlend.UseVisualStyleBackColor = True
        '
        'StringTool
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 442)
        Me.Controls.Add(Me.StringFont)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "StringTool"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DPNX文字列ツール"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.BPM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeStart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        CType(Me.FadeCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.AttachGroup.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents MLResultText As System.Windows.Forms.TextBox
    Friend WithEvents MLBtn As System.Windows.Forms.Button
    Friend WithEvents MLText As System.Windows.Forms.TextBox
    Friend WithEvents UnionSaveBtn As System.Windows.Forms.Button
    Friend WithEvents LyricUnionList As System.Windows.Forms.ListBox
    Friend WithEvents UnionButton As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LyricBList As System.Windows.Forms.ListBox
    Friend WithEvents LyricAList As System.Windows.Forms.ListBox
    Friend WithEvents SaveUnion As System.Windows.Forms.SaveFileDialog
    Friend WithEvents AttachGroup As System.Windows.Forms.GroupBox
    Friend WithEvents AttachPanel As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents AttachList As System.Windows.Forms.ListBox
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents StringFont As System.Windows.Forms.ComboBox
    Friend WithEvents Notepad As System.Windows.Forms.TextBox
    Friend WithEvents AnimeFromText As System.Windows.Forms.TextBox
    Friend WithEvents AnimeSelect As System.Windows.Forms.ComboBox
    Friend WithEvents AnimeResultText As System.Windows.Forms.TextBox
    Friend WithEvents AnimeGenBtn As System.Windows.Forms.Button
    Friend WithEvents TimeAdd As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TimeStart As System.Windows.Forms.NumericUpDown
    Friend WithEvents TimeAddMode As System.Windows.Forms.RadioButton
    Friend WithEvents TimeEndMode As System.Windows.Forms.RadioButton
    Friend WithEvents TimeText As System.Windows.Forms.TextBox
    Friend WithEvents TimeEnd As System.Windows.Forms.NumericUpDown
    Friend WithEvents BPM As System.Windows.Forms.NumericUpDown
    Friend WithEvents BPMCalc As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TimeAddCalc As System.Windows.Forms.Button
    Friend WithEvents NoteSendBtn As System.Windows.Forms.Button
    Friend WithEvents NoteLoadBtn As System.Windows.Forms.Button
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents FadeBtn As System.Windows.Forms.Button
    Friend WithEvents FadeText As System.Windows.Forms.TextBox
    Friend WithEvents FadeCount As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents FadeBlend As System.Windows.Forms.CheckBox
    Friend WithEvents FadeChr As System.Windows.Forms.TextBox
End Class
