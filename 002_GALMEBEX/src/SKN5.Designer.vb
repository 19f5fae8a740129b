<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SKN5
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
        Me.PreViewBtn = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'PreViewBtn
        '
        Me.PreViewBtn.Location = New System.Drawing.Point(12, 12)
        Me.PreViewBtn.Name = "PreViewBtn"
        Me.PreViewBtn.Size = New System.Drawing.Size(200, 23)
        Me.PreViewBtn.TabIndex = 0
        Me.PreViewBtn.Text = "プレビュー"
        Me.PreViewBtn.UseVisualStyleBackColor = True
        '
        'SKN5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(224, 47)
        Me.Controls.Add(Me.PreViewBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "SKN5"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "QUATAREL-T7Xスキンモードver.3対応スキン作成"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PreViewBtn As System.Windows.Forms.Button
End Class
