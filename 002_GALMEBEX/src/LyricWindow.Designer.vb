<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LyricWindow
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LyricWindow))
        Me.Label5 = New System.Windows.Forms.Label
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.前の曲へToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.再生一時停止ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.停止ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.曲名歌詞表示設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.現在位置を記憶ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(12, 181)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 24)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Label5"
        Me.Label5.UseMnemonic = False
        Me.Label5.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.前の曲へToolStripMenuItem, Me.再生一時停止ToolStripMenuItem, Me.停止ToolStripMenuItem, Me.曲名歌詞表示設定ToolStripMenuItem, Me.現在位置を記憶ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(161, 136)
        '
        '前の曲へToolStripMenuItem
        '
        Me.前の曲へToolStripMenuItem.Name = "前の曲へToolStripMenuItem"
        Me.前の曲へToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.前の曲へToolStripMenuItem.Text = "頭出し"
        '
        '再生一時停止ToolStripMenuItem
        '
        Me.再生一時停止ToolStripMenuItem.Name = "再生一時停止ToolStripMenuItem"
        Me.再生一時停止ToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.再生一時停止ToolStripMenuItem.Text = "再生・一時停止"
        '
        '停止ToolStripMenuItem
        '
        Me.停止ToolStripMenuItem.Name = "停止ToolStripMenuItem"
        Me.停止ToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.停止ToolStripMenuItem.Text = "停止"
        '
        '曲名歌詞表示設定ToolStripMenuItem
        '
        Me.曲名歌詞表示設定ToolStripMenuItem.Name = "曲名歌詞表示設定ToolStripMenuItem"
        Me.曲名歌詞表示設定ToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.曲名歌詞表示設定ToolStripMenuItem.Text = "設定画面を開く"
        '
        '現在位置を記憶ToolStripMenuItem
        '
        Me.現在位置を記憶ToolStripMenuItem.Name = "現在位置を記憶ToolStripMenuItem"
        Me.現在位置を記憶ToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.現在位置を記憶ToolStripMenuItem.Text = "現在位置を記憶"
        '
        'LyricWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(347, 100)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.Label5)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "LyricWindow"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "スクリーン歌詞"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 前の曲へToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 再生一時停止ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 停止ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 曲名歌詞表示設定ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 現在位置を記憶ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
