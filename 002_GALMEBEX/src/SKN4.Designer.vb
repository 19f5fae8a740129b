<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SKN4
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
        Me.LoadBtn = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.SaveLoadList = New System.Windows.Forms.ListBox()
        Me.EditText = New System.Windows.Forms.TextBox()
        Me.EditBtn = New System.Windows.Forms.Button()
        Me.LinkURLLabel = New System.Windows.Forms.Label()
        Me.LinkURL = New System.Windows.Forms.TextBox()
        Me.SaveBtn = New System.Windows.Forms.Button()
        Me.PreViewBtn = New System.Windows.Forms.Button()
        Me.OpenSkin = New System.Windows.Forms.OpenFileDialog()
        Me.SaveSkin = New System.Windows.Forms.SaveFileDialog()
        Me.SuspendLayout()
        '
        'LoadBtn
        '
        Me.LoadBtn.Location = New System.Drawing.Point(12, 12)
        Me.LoadBtn.Name = "LoadBtn"
        Me.LoadBtn.Size = New System.Drawing.Size(100, 23)
        Me.LoadBtn.TabIndex = 0
        Me.LoadBtn.Text = "スキン定義読込"
        Me.LoadBtn.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Location = New System.Drawing.Point(118, 14)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(380, 19)
        Me.TextBox1.TabIndex = 1
        '
        'SaveLoadList
        '
        Me.SaveLoadList.FormattingEnabled = True
        Me.SaveLoadList.ItemHeight = 12
        Me.SaveLoadList.Location = New System.Drawing.Point(12, 41)
        Me.SaveLoadList.Name = "SaveLoadList"
        Me.SaveLoadList.Size = New System.Drawing.Size(486, 268)
        Me.SaveLoadList.TabIndex = 2
        '
        'EditText
        '
        Me.EditText.Location = New System.Drawing.Point(12, 317)
        Me.EditText.Name = "EditText"
        Me.EditText.Size = New System.Drawing.Size(400, 19)
        Me.EditText.TabIndex = 3
        '
        'EditBtn
        '
        Me.EditBtn.Location = New System.Drawing.Point(418, 315)
        Me.EditBtn.Name = "EditBtn"
        Me.EditBtn.Size = New System.Drawing.Size(80, 23)
        Me.EditBtn.TabIndex = 4
        Me.EditBtn.Text = "編集"
        Me.EditBtn.UseVisualStyleBackColor = True
        '
        'LinkURLLabel
        '
        Me.LinkURLLabel.AutoSize = True
        Me.LinkURLLabel.Location = New System.Drawing.Point(12, 347)
        Me.LinkURLLabel.Name = "LinkURLLabel"
        Me.LinkURLLabel.Size = New System.Drawing.Size(60, 12)
        Me.LinkURLLabel.TabIndex = 5
        Me.LinkURLLabel.Text = "リンク先"
        '
        'LinkURL
        '
        Me.LinkURL.Location = New System.Drawing.Point(78, 344)
        Me.LinkURL.Name = "LinkURL"
        Me.LinkURL.Size = New System.Drawing.Size(420, 19)
        Me.LinkURL.TabIndex = 6
        '
        'SaveBtn
        '
        Me.SaveBtn.Location = New System.Drawing.Point(12, 373)
        Me.SaveBtn.Name = "SaveBtn"
        Me.SaveBtn.Size = New System.Drawing.Size(100, 23)
        Me.SaveBtn.TabIndex = 7
        Me.SaveBtn.Text = "スキン定義保存"
        Me.SaveBtn.UseVisualStyleBackColor = True
        '
        'PreViewBtn
        '
        Me.PreViewBtn.Location = New System.Drawing.Point(398, 373)
        Me.PreViewBtn.Name = "PreViewBtn"
        Me.PreViewBtn.Size = New System.Drawing.Size(100, 23)
        Me.PreViewBtn.TabIndex = 8
        Me.PreViewBtn.Text = "プレビュー"
        Me.PreViewBtn.UseVisualStyleBackColor = True
        '
        'SKN4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(510, 408)
        Me.Controls.Add(Me.PreViewBtn)
        Me.Controls.Add(Me.SaveBtn)
        Me.Controls.Add(Me.LinkURL)
        Me.Controls.Add(Me.LinkURLLabel)
        Me.Controls.Add(Me.EditBtn)
        Me.Controls.Add(Me.EditText)
        Me.Controls.Add(Me.SaveLoadList)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.LoadBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "SKN4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "QUATAREL-T7Xスキンモードver2.1対応スキン作成"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LoadBtn As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents SaveLoadList As System.Windows.Forms.ListBox
    Friend WithEvents EditText As System.Windows.Forms.TextBox
    Friend WithEvents EditBtn As System.Windows.Forms.Button
    Friend WithEvents LinkURLLabel As System.Windows.Forms.Label
    Friend WithEvents LinkURL As System.Windows.Forms.TextBox
    Friend WithEvents SaveBtn As System.Windows.Forms.Button
    Friend WithEvents PreViewBtn As System.Windows.Forms.Button
    Friend WithEvents OpenSkin As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveSkin As System.Windows.Forms.SaveFileDialog
End Class
