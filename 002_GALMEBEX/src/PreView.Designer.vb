<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PreView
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PreView))
        Me.SKN4UNIT = New System.Windows.Forms.Label()
        Me.SKN3UNIT = New System.Windows.Forms.PictureBox()
        Me.SKN3Time = New System.Windows.Forms.Label()
        Me.SKN3Next = New System.Windows.Forms.PictureBox()
        Me.SKN3Ff = New System.Windows.Forms.PictureBox()
        Me.SKN3Re = New System.Windows.Forms.PictureBox()
        Me.SKN3Stop = New System.Windows.Forms.PictureBox()
        Me.SKN3Play = New System.Windows.Forms.PictureBox()
        Me.SKN3BACK = New System.Windows.Forms.PictureBox()
        Me.PlayOption = New System.Windows.Forms.ComboBox()
        Me.PlayList = New System.Windows.Forms.ComboBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Volume = New System.Windows.Forms.PictureBox()
        Me.Tracker = New System.Windows.Forms.PictureBox()
        Me.SKN4LINK = New System.Windows.Forms.Label()
        CType(Me.SKN3UNIT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SKN3Next, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SKN3Ff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SKN3Re, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SKN3Stop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SKN3Play, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SKN3BACK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Volume, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tracker, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SKN4UNIT
        '
        Me.SKN4UNIT.BackColor = System.Drawing.Color.Transparent
        Me.SKN4UNIT.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SKN4UNIT.ForeColor = System.Drawing.Color.Black
        Me.SKN4UNIT.Location = New System.Drawing.Point(397, 240)
        Me.SKN4UNIT.Name = "SKN4UNIT"
        Me.SKN4UNIT.Size = New System.Drawing.Size(200, 50)
        Me.SKN4UNIT.TabIndex = 39
        Me.SKN4UNIT.Text = "歌詞表示はここに行われます。"
        Me.SKN4UNIT.UseMnemonic = False
        '
        'SKN3UNIT
        '
        Me.SKN3UNIT.BackColor = System.Drawing.Color.Transparent
        Me.SKN3UNIT.ErrorImage = Nothing
        Me.SKN3UNIT.Location = New System.Drawing.Point(268, 283)
        Me.SKN3UNIT.Name = "SKN3UNIT"
        Me.SKN3UNIT.Size = New System.Drawing.Size(32, 32)
        Me.SKN3UNIT.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.SKN3UNIT.TabIndex = 38
        Me.SKN3UNIT.TabStop = False
        '
        'SKN3Time
        '
        Me.SKN3Time.AutoSize = True
        Me.SKN3Time.BackColor = System.Drawing.Color.Transparent
        Me.SKN3Time.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SKN3Time.Location = New System.Drawing.Point(348, 267)
        Me.SKN3Time.Name = "SKN3Time"
        Me.SKN3Time.Size = New System.Drawing.Size(39, 13)
        Me.SKN3Time.TabIndex = 37
        Me.SKN3Time.Text = "0:00"
        '
        'SKN3Next
        '
        Me.SKN3Next.BackColor = System.Drawing.Color.Transparent
        Me.SKN3Next.ErrorImage = Nothing
        Me.SKN3Next.Location = New System.Drawing.Point(220, 283)
        Me.SKN3Next.Name = "SKN3Next"
        Me.SKN3Next.Size = New System.Drawing.Size(32, 32)
        Me.SKN3Next.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.SKN3Next.TabIndex = 36
        Me.SKN3Next.TabStop = False
        '
        'SKN3Ff
        '
        Me.SKN3Ff.BackColor = System.Drawing.Color.Transparent
        Me.SKN3Ff.ErrorImage = Nothing
        Me.SKN3Ff.Location = New System.Drawing.Point(172, 283)
        Me.SKN3Ff.Name = "SKN3Ff"
        Me.SKN3Ff.Size = New System.Drawing.Size(32, 32)
        Me.SKN3Ff.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.SKN3Ff.TabIndex = 35
        Me.SKN3Ff.TabStop = False
        '
        'SKN3Re
        '
        Me.SKN3Re.BackColor = System.Drawing.Color.Transparent
        Me.SKN3Re.ErrorImage = Nothing
        Me.SKN3Re.Location = New System.Drawing.Point(124, 283)
        Me.SKN3Re.Name = "SKN3Re"
        Me.SKN3Re.Size = New System.Drawing.Size(32, 32)
        Me.SKN3Re.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.SKN3Re.TabIndex = 34
        Me.SKN3Re.TabStop = False
        '
        'SKN3Stop
        '
        Me.SKN3Stop.BackColor = System.Drawing.Color.Transparent
        Me.SKN3Stop.ErrorImage = Nothing
        Me.SKN3Stop.Location = New System.Drawing.Point(76, 283)
        Me.SKN3Stop.Name = "SKN3Stop"
        Me.SKN3Stop.Size = New System.Drawing.Size(32, 32)
        Me.SKN3Stop.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.SKN3Stop.TabIndex = 33
        Me.SKN3Stop.TabStop = False
        '
        'SKN3Play
        '
        Me.SKN3Play.BackColor = System.Drawing.Color.Transparent
        Me.SKN3Play.ErrorImage = Nothing
        Me.SKN3Play.Location = New System.Drawing.Point(28, 283)
        Me.SKN3Play.Name = "SKN3Play"
        Me.SKN3Play.Size = New System.Drawing.Size(32, 32)
        Me.SKN3Play.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.SKN3Play.TabIndex = 32
        Me.SKN3Play.TabStop = False
        '
        'SKN3BACK
        '
        Me.SKN3BACK.Cursor = System.Windows.Forms.Cursors.Default
        Me.SKN3BACK.ErrorImage = Nothing
        Me.SKN3BACK.Location = New System.Drawing.Point(12, 227)
        Me.SKN3BACK.Name = "SKN3BACK"
        Me.SKN3BACK.Size = New System.Drawing.Size(300, 100)
        Me.SKN3BACK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.SKN3BACK.TabIndex = 31
        Me.SKN3BACK.TabStop = False
        '
        'PlayOption
        '
        Me.PlayOption.BackColor = System.Drawing.Color.Black
        Me.PlayOption.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PlayOption.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PlayOption.ForeColor = System.Drawing.Color.Aqua
        Me.PlayOption.Items.AddRange(New Object() {"REPEAT 1", "REPEAT DIRECTORY", "REPEAT ALL", "SHUFFLE 1 IN CD", "SHUFFLE ALL", "SHUFFLE 1 IN X"})
        Me.PlayOption.Location = New System.Drawing.Point(337, 296)
        Me.PlayOption.Name = "PlayOption"
        Me.PlayOption.Size = New System.Drawing.Size(264, 19)
        Me.PlayOption.TabIndex = 41
        Me.PlayOption.TabStop = False
        '
        'PlayList
        '
        Me.PlayList.AllowDrop = True
        Me.PlayList.BackColor = System.Drawing.Color.Black
        Me.PlayList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PlayList.DropDownWidth = 616
        Me.PlayList.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PlayList.ForeColor = System.Drawing.Color.Yellow
        Me.PlayList.Location = New System.Drawing.Point(12, 359)
        Me.PlayList.MaxDropDownItems = 20
        Me.PlayList.Name = "PlayList"
        Me.PlayList.Size = New System.Drawing.Size(610, 19)
        Me.PlayList.TabIndex = 43
        Me.PlayList.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'Volume
        '
        Me.Volume.BackColor = System.Drawing.Color.Transparent
        Me.Volume.ErrorImage = Nothing
        Me.Volume.Image = CType(resources.GetObject("Volume.Image"), System.Drawing.Image)
        Me.Volume.Location = New System.Drawing.Point(567, 173)
        Me.Volume.Name = "Volume"
        Me.Volume.Size = New System.Drawing.Size(8, 54)
        Me.Volume.TabIndex = 59
        Me.Volume.TabStop = False
        '
        'Tracker
        '
        Me.Tracker.BackColor = System.Drawing.Color.Transparent
        Me.Tracker.ErrorImage = Nothing
        Me.Tracker.Image = CType(resources.GetObject("Tracker.Image"), System.Drawing.Image)
        Me.Tracker.Location = New System.Drawing.Point(8, 450)
        Me.Tracker.Name = "Tracker"
        Me.Tracker.Size = New System.Drawing.Size(610, 10)
        Me.Tracker.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Tracker.TabIndex = 60
        Me.Tracker.TabStop = False
        '
        'SKN4LINK
        '
        Me.SKN4LINK.AutoSize = True
        Me.SKN4LINK.BackColor = System.Drawing.Color.Transparent
        Me.SKN4LINK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SKN4LINK.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SKN4LINK.Location = New System.Drawing.Point(364, 191)
        Me.SKN4LINK.Name = "SKN4LINK"
        Me.SKN4LINK.Size = New System.Drawing.Size(79, 13)
        Me.SKN4LINK.TabIndex = 61
        Me.SKN4LINK.Text = "LinkTitle"
        '
        'PreView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(632, 485)
        Me.Controls.Add(Me.SKN4LINK)
        Me.Controls.Add(Me.Tracker)
        Me.Controls.Add(Me.Volume)
        Me.Controls.Add(Me.PlayOption)
        Me.Controls.Add(Me.PlayList)
        Me.Controls.Add(Me.SKN4UNIT)
        Me.Controls.Add(Me.SKN3UNIT)
        Me.Controls.Add(Me.SKN3Time)
        Me.Controls.Add(Me.SKN3Next)
        Me.Controls.Add(Me.SKN3Ff)
        Me.Controls.Add(Me.SKN3Re)
        Me.Controls.Add(Me.SKN3Stop)
        Me.Controls.Add(Me.SKN3Play)
        Me.Controls.Add(Me.SKN3BACK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "PreView"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PreView"
        Me.TopMost = True
        CType(Me.SKN3UNIT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SKN3Next, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SKN3Ff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SKN3Re, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SKN3Stop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SKN3Play, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SKN3BACK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Volume, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tracker, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SKN4UNIT As System.Windows.Forms.Label
    Friend WithEvents SKN3UNIT As System.Windows.Forms.PictureBox
    Friend WithEvents SKN3Time As System.Windows.Forms.Label
    Friend WithEvents SKN3Next As System.Windows.Forms.PictureBox
    Friend WithEvents SKN3Ff As System.Windows.Forms.PictureBox
    Friend WithEvents SKN3Re As System.Windows.Forms.PictureBox
    Friend WithEvents SKN3Stop As System.Windows.Forms.PictureBox
    Friend WithEvents SKN3Play As System.Windows.Forms.PictureBox
    Friend WithEvents SKN3BACK As System.Windows.Forms.PictureBox
    Friend WithEvents PlayOption As System.Windows.Forms.ComboBox
    Friend WithEvents PlayList As System.Windows.Forms.ComboBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Volume As System.Windows.Forms.PictureBox
    Friend WithEvents Tracker As System.Windows.Forms.PictureBox
    Friend WithEvents SKN4LINK As System.Windows.Forms.Label
End Class
