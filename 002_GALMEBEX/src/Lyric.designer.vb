<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Lyric
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.LyricLoadBtn = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LyricReady = New System.Windows.Forms.CheckBox()
        Me.MusicReady = New System.Windows.Forms.CheckBox()
        Me.OpenText = New System.Windows.Forms.OpenFileDialog()
        Me.LyricSaveBtn = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ActionBtn = New System.Windows.Forms.Button()
        Me.ClickTime = New System.Windows.Forms.CheckBox()
        Me.EditText = New System.Windows.Forms.TextBox()
        Me.EditBtn = New System.Windows.Forms.Button()
        Me.LyricNoteSend = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SpecialMethod = New System.Windows.Forms.ComboBox()
        Me.SpecialBtn = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.AllowDrop = True
        Me.ListBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 11
        Me.ListBox1.Location = New System.Drawing.Point(12, 114)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(860, 356)
        Me.ListBox1.TabIndex = 0
        '
        'LyricLoadBtn
        '
        Me.LyricLoadBtn.ForeColor = System.Drawing.Color.Black
        Me.LyricLoadBtn.Location = New System.Drawing.Point(6, 18)
        Me.LyricLoadBtn.Name = "LyricLoadBtn"
        Me.LyricLoadBtn.Size = New System.Drawing.Size(99, 23)
        Me.LyricLoadBtn.TabIndex = 2
        Me.LyricLoadBtn.Text = "歌詞データ読込"
        Me.LyricLoadBtn.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(111, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "音楽データ"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(27, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "歌詞データ"
        '
        'LyricReady
        '
        Me.LyricReady.AutoSize = True
        Me.LyricReady.BackColor = System.Drawing.Color.Black
        Me.LyricReady.Enabled = False
        Me.LyricReady.ForeColor = System.Drawing.Color.FloralWhite
        Me.LyricReady.Location = New System.Drawing.Point(6, 50)
        Me.LyricReady.Name = "LyricReady"
        Me.LyricReady.Size = New System.Drawing.Size(15, 14)
        Me.LyricReady.TabIndex = 1
        Me.LyricReady.UseVisualStyleBackColor = False
        '
        'MusicReady
        '
        Me.MusicReady.AutoSize = True
        Me.MusicReady.BackColor = System.Drawing.Color.Black
        Me.MusicReady.Enabled = False
        Me.MusicReady.ForeColor = System.Drawing.Color.FloralWhite
        Me.MusicReady.Location = New System.Drawing.Point(90, 50)
        Me.MusicReady.Name = "MusicReady"
        Me.MusicReady.Size = New System.Drawing.Size(15, 14)
        Me.MusicReady.TabIndex = 0
        Me.MusicReady.UseVisualStyleBackColor = False
        '
        'OpenText
        '
        Me.OpenText.Filter = "歌詞データ(*.txt *.lrc *.dpl)|*.txt;*.lrc;*.dpl"
        Me.OpenText.Title = "歌詞データの読み込み"
        '
        'LyricSaveBtn
        '
        Me.LyricSaveBtn.ForeColor = System.Drawing.Color.Black
        Me.LyricSaveBtn.Location = New System.Drawing.Point(111, 18)
        Me.LyricSaveBtn.Name = "LyricSaveBtn"
        Me.LyricSaveBtn.Size = New System.Drawing.Size(99, 23)
        Me.LyricSaveBtn.TabIndex = 10
        Me.LyricSaveBtn.Text = "歌詞データ保存"
        Me.LyricSaveBtn.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.Color.Black
        Me.GroupBox2.Controls.Add(Me.LyricSaveBtn)
        Me.GroupBox2.Controls.Add(Me.MusicReady)
        Me.GroupBox2.Controls.Add(Me.LyricLoadBtn)
        Me.GroupBox2.Controls.Add(Me.LyricReady)
        Me.GroupBox2.Controls.Add(Me.TextBox1)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Yellow
        Me.GroupBox2.Location = New System.Drawing.Point(12, 474)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(219, 76)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ファイル"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(174, 47)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(36, 19)
        Me.TextBox1.TabIndex = 15
        '
        'ActionBtn
        '
        Me.ActionBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ActionBtn.ForeColor = System.Drawing.Color.Black
        Me.ActionBtn.Location = New System.Drawing.Point(237, 478)
        Me.ActionBtn.Name = "ActionBtn"
        Me.ActionBtn.Size = New System.Drawing.Size(226, 22)
        Me.ActionBtn.TabIndex = 3
        Me.ActionBtn.Text = "!!今の時刻を選択されている次の行に適用!!"
        Me.ActionBtn.UseVisualStyleBackColor = True
        '
        'ClickTime
        '
        Me.ClickTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ClickTime.AutoSize = True
        Me.ClickTime.Checked = True
        Me.ClickTime.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ClickTime.Location = New System.Drawing.Point(719, 482)
        Me.ClickTime.Name = "ClickTime"
        Me.ClickTime.Size = New System.Drawing.Size(153, 16)
        Me.ClickTime.TabIndex = 16
        Me.ClickTime.Text = "リストをクリックして時刻挿入"
        Me.ClickTime.UseVisualStyleBackColor = True
        '
        'EditText
        '
        Me.EditText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EditText.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EditText.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EditText.Location = New System.Drawing.Point(237, 504)
        Me.EditText.Name = "EditText"
        Me.EditText.Size = New System.Drawing.Size(565, 18)
        Me.EditText.TabIndex = 17
        '
        'EditBtn
        '
        Me.EditBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EditBtn.ForeColor = System.Drawing.Color.Black
        Me.EditBtn.Location = New System.Drawing.Point(808, 501)
        Me.EditBtn.Name = "EditBtn"
        Me.EditBtn.Size = New System.Drawing.Size(64, 23)
        Me.EditBtn.TabIndex = 11
        Me.EditBtn.Text = "編集"
        Me.EditBtn.UseVisualStyleBackColor = True
        '
        'LyricNoteSend
        '
        Me.LyricNoteSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LyricNoteSend.ForeColor = System.Drawing.Color.Black
        Me.LyricNoteSend.Location = New System.Drawing.Point(469, 478)
        Me.LyricNoteSend.Name = "LyricNoteSend"
        Me.LyricNoteSend.Size = New System.Drawing.Size(150, 22)
        Me.LyricNoteSend.TabIndex = 18
        Me.LyricNoteSend.Text = "文字列ツールで直接編集"
        Me.LyricNoteSend.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(599, 533)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(273, 24)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "2キー：停止　5キー：再生/一時停止　Enterキー：!!ボタン" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "リストを右クリック：時刻挿入のON/OFF"
        '
        'SpecialMethod
        '
        Me.SpecialMethod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SpecialMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SpecialMethod.FormattingEnabled = True
        Me.SpecialMethod.Items.AddRange(New Object() {"delay:0.00", "SPFont:"})
        Me.SpecialMethod.Location = New System.Drawing.Point(237, 528)
        Me.SpecialMethod.Name = "SpecialMethod"
        Me.SpecialMethod.Size = New System.Drawing.Size(133, 20)
        Me.SpecialMethod.TabIndex = 20
        '
        'SpecialBtn
        '
        Me.SpecialBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SpecialBtn.ForeColor = System.Drawing.Color.Black
        Me.SpecialBtn.Location = New System.Drawing.Point(376, 528)
        Me.SpecialBtn.Name = "SpecialBtn"
        Me.SpecialBtn.Size = New System.Drawing.Size(87, 22)
        Me.SpecialBtn.TabIndex = 21
        Me.SpecialBtn.Text = "特殊構文挿入"
        Me.SpecialBtn.UseVisualStyleBackColor = True
        '
        'Lyric
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(884, 562)
        Me.Controls.Add(Me.SpecialBtn)
        Me.Controls.Add(Me.SpecialMethod)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LyricNoteSend)
        Me.Controls.Add(Me.EditBtn)
        Me.Controls.Add(Me.EditText)
        Me.Controls.Add(Me.ClickTime)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ActionBtn)
        Me.Controls.Add(Me.ListBox1)
        Me.ForeColor = System.Drawing.Color.Yellow
        Me.KeyPreview = True
        Me.Name = "Lyric"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DPNX対応歌詞作成"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents LyricLoadBtn As System.Windows.Forms.Button
    Friend WithEvents LyricReady As System.Windows.Forms.CheckBox
    Friend WithEvents MusicReady As System.Windows.Forms.CheckBox
    Friend WithEvents OpenText As System.Windows.Forms.OpenFileDialog
    Friend WithEvents LyricSaveBtn As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ActionBtn As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ClickTime As System.Windows.Forms.CheckBox
    Friend WithEvents EditText As System.Windows.Forms.TextBox
    Friend WithEvents EditBtn As System.Windows.Forms.Button
    Friend WithEvents LyricNoteSend As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SpecialMethod As System.Windows.Forms.ComboBox
    Friend WithEvents SpecialBtn As System.Windows.Forms.Button
End Class
