' The main player window. Songs enter from the open dialog, a dropped file or the history box, and
' all three paths hand the file name to LoadMusic. While a song plays, Timer1 redraws the progress
' bar and time label, and LyricTimer picks the current lyric line from LyricList. Changing the
' selected line then updates Label1 and the lyric window, and can pass the text to MSNSendmes. On
' closing, settings are saved, the companion executable may be started, the machine may be shut
' down, and the process ends. Option Compare Text makes the "=", "<>" and Like comparisons here
' case-insensitive, so "Delay:" also matches "delay:*".
Option Compare Text
Imports System.IO
Imports Microsoft.Win32
Imports WMPLib

Partial Public Class Form1

    '閉じる
    Private Sub 終了QToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 終了QToolStripMenuItem.Click
        ' Close raises FormClosing and then FormClosed, so settings are saved and the process ends
        ' through those handlers.
        Me.Close()
    End Sub

    '開く
    Private Sub 開くOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 開くOToolStripMenuItem.Click
        ' A cancelled dialog returns here and leaves the current song untouched.
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If
        LoadMusic(OpenFileDialog1.FileName)
    End Sub

    '曲再生中の動作（毎フレーム）
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Nothing is drawn until a song has been loaded.
        If NowFilename = "" Then Exit Sub
        Dim NowMin As String
        Dim NowSec As String
        Dim WholeMin As String
        Dim WholeSec As String
        Dim TimeText As String

        ' The bar width is position times full width over duration; for example, 60 s of 240 s on
        ' a 200 px tracker gives 50 px. Any exception from the player or the conversions is
        ' swallowed, and the bar and label keep their last values for this tick.
        Try
            '進行状況
            OverTracker.Width = (DXPlayer.CurrentPosition * UnderTracker.Width) / DXPlayer.Duration

            '時間を表示する
            If TimeMODE = True Then
                ' Remaining-time mode. The results are stored in String variables so Len can test
                ' the digit count below. For example, 200 s left gives NowMin "3" and NowSec "20".
                NowMin = CLng(Int(DXPlayer.Duration - DXPlayer.CurrentPosition)) \ 60
                NowSec = Int(DXPlayer.Duration - DXPlayer.CurrentPosition) Mod 60

                ' Int drops the fraction before splitting. For example, a duration of 245.7 s
                ' becomes 245, which gives "4" minutes and "5" seconds.
                WholeMin = CLng(Int(DXPlayer.Duration)) \ 60
                WholeSec = Int(DXPlayer.Duration) Mod 60

                ' Only the seconds get a leading zero, so 245 s shows as "4:05". Minutes are never
                ' padded, so the label widens once a value reaches ten minutes.
                If Len(NowSec) = 1 Then NowSec = "0" & NowSec
                If Len(WholeSec) = 1 Then WholeSec = "0" & WholeSec
                ' The leading "-" is the only visible sign that the label is counting down.
                TimeText = "-" & NowMin & ":" & NowSec & " / " & WholeMin & ":" & WholeSec
                TimeLabel.Text = TimeText
            Else
                ' Elapsed mode uses the same split, taken from CurrentPosition instead of the
                ' remaining time.
                NowMin = CLng(Int(DXPlayer.CurrentPosition)) \ 60
                NowSec = Int(DXPlayer.CurrentPosition) Mod 60

                WholeMin = CLng(Int(DXPlayer.Duration)) \ 60
                WholeSec = Int(DXPlayer.Duration) Mod 60

                If Len(NowSec) = 1 Then NowSec = "0" & NowSec
                If Len(WholeSec) = 1 Then WholeSec = "0" & WholeSec
                TimeText = NowMin & ":" & NowSec & " / " & WholeMin & ":" & WholeSec
                TimeLabel.Text = TimeText
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Form1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        ' Only the first of several dropped files is loaded, and the rest are ignored.
        Dim files() As String = CType(e.Data.GetData(DataFormats.FileDrop, False), String())
        LoadMusic(files(0))
    End Sub

    Private Sub Form1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        ' Setting the Copy effect lets DragDrop fire. Drags that carry no file list are refused,
        ' so DragDrop never sees them.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            'ファイルをドロップしているとき
            e.Effect = DragDropEffects.Copy
        Else
            '他のものをドロップしているとき
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' When TimerShutDown is set, the machine is powered off after the window closes. The End
        ' that follows ends the whole process in either case.
        If TimerShutDown = True Then
            ' On Win32NT with major version 6, the shutdown command is run with no delay; every
            ' other system goes through Shutdown.ExitWindows with PowerOff.
            If Environment.OSVersion.Platform = PlatformID.Win32NT And Environment.OSVersion.Version.Major = 6 Then
                Shell("shutdown -s -t 0", AppWinStyle.NormalFocus)
            Else
                Shutdown.ExitWindows(Shutdown.ShutdownFlag.PowerOff)
            End If
        End If
        End
    End Sub

    '終了中
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Sends an empty message in place of any lyric text that LyricList_SelectedIndexChanged
        ' may have sent.
        MSNSendmes("")
        SaveSetting()
        ' The companion executable is started only if it sits in the application folder. T7XBoot
        ' selects the "play" argument; otherwise "notbootplay" is passed, and only when T7XSend is
        ' False. Launch failures are swallowed so that closing always continues.
        If File.Exists(GetAppPath() & "\QUATAREL-T7X.exe") Then
            If (T7XBoot) Then
                Try
                    Process.Start(GetAppPath() & "\QUATAREL-T7X.exe", "play")
                Catch ex As Exception

                End Try
            Else
                If T7XSend = False Then
                    Try
                        Process.Start(GetAppPath() & "\QUATAREL-T7X.exe", "notbootplay")
                    Catch ex As Exception

                    End Try
                End If
            End If
        End If
    End Sub

    'ショートカットキーおよび操作
    Private Sub Form1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Every character typed on the form goes to KeyboardAct, which decides what it does.
        KeyboardAct(e.KeyChar)
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The same version text is shown in both the menu item and the link label.
        Version000ToolStripMenuItem.Text = "QUATAREL-S" & VersionNum
        LinkLabel1.Text = "QUATAREL-S" & VersionNum
        ' OverVolume is moved inside UnderVol and pinned to its top-left corner, so its Height is
        ' measured from the top of the volume bar. Its Height is what the volume handlers read.
        UnderVol.Controls.Add(OverVolume)
        OverVolume.BringToFront()
        OverVolume.Top = 0
        OverVolume.Left = 0
    End Sub

    '歌詞リストのアイテムが変更された
    Private Sub LyricList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LyricList.SelectedIndexChanged
        Dim LyricText As String
        Dim TextT7X As String
        Try
            ' Only items containing ";" are treated as lyric lines: the time is on the left and
            ' the text on the right.
            If (LyricList.Text Like "*;*") Then
                ' The right-hand text goes through LSReplace, and each "<BR>" marker then becomes
                ' a line break.
                LyricText = GetRightSC(LyricList.Text)
                LyricText = LSReplace(LyricText)
                Label1.Text = LyricText.Replace("<BR>", vbCrLf)
                If ShowLyricWin = True Then
                    ' In the lyric window, every line starts with "♪", including the lines after
                    ' each break.
                    LyricWindow.Label5.Text = "♪" & LyricText.Replace("<BR>", vbCrLf & "♪")
                End If
                ' The line's time is formatted as m:ss; for example, 75 gives "1:15" and 65 gives
                ' "1:05". CInt rounds, so 12.6 counts as 13. A non-numeric time throws here and is
                ' swallowed after Label1 has already been updated.
                If CInt(GetLeftSC(LyricList.Text)) Mod 60 < 10 Then
                    TextT7X = CInt(GetLeftSC(LyricList.Text)) \ 60 & ":0" & CInt(GetLeftSC(LyricList.Text)) Mod 60
                Else
                    TextT7X = CInt(GetLeftSC(LyricList.Text)) \ 60 & ":" & CInt(GetLeftSC(LyricList.Text)) Mod 60
                End If
                ' The text goes out only when both WLMShow and ShowLyric are True. LyricVer 1 uses
                ' the program name with its version as the prefix, and any other value uses
                ' LyricSoft. Line breaks are removed from the text before sending.
                If WLMShow = True And ShowLyric = True Then
                    If LyricVer = 1 Then
                        MSNSendmes("QUATAREL-S" & VersionNum & " " & LyricChr3 & Label1.Text.Replace(vbCrLf, "") & LyricChr4 & TextT7X & LyricChr5 & ShowFileProperty & LyricChr6)
                    Else
                        MSNSendmes(LyricSoft & LyricChr3 & Label1.Text.Replace(vbCrLf, "") & LyricChr4 & TextT7X & LyricChr5 & ShowFileProperty & LyricChr6)
                    End If
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    '歌詞本体
    Private Sub LyricTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LyricTimer.Tick
        Dim LineTime As Double
        Dim i As Integer
        Dim Num As Integer
        Dim s As Integer
        Try
            ' -1 stays when the song is still before the first timed line, which leaves the list
            ' with no selection.
            Num = -1
            ' Each scan starts without offset, so a "delay:" line moves only the lines below it.
            LyricDelay = 0
            ' The scan stops at the first line later than the current position, so lines must be
            ' in ascending time order. With lines at 10, 20 and 30 and a position of 25, index 1
            ' is selected.
            For i = 0 To LyricList.Items.Count - 1
                If (LyricList.Items.Item(i).ToString Like "*;*") AndAlso IsNumeric(GetLeftSC(LyricList.Items.Item(i).ToString)) Then
                    s = LyricList.Items.Item(i).ToString.IndexOf(";")
                    ' The text before ";" plus LyricDelay is converted to a Double. A line whose
                    ' time is not numeric is skipped.
                    LineTime = LyricList.Items.Item(i).ToString.Substring(0, s) + LyricDelay
                    If DXPlayer.CurrentPosition >= LineTime Then
                        Num = i
                    Else
                        Exit For
                    End If
                ElseIf (LyricList.Items(i).ToString Like "delay:*") Then
                    ' The text after "delay:" is converted to a Double and added to the times of
                    ' the later lines. A non-numeric value throws, so the whole tick is abandoned
                    ' and the selection stays where it was.
                    LyricDelay = LyricList.Items.Item(i).ToString.Substring(6)
                End If
            Next
            LyricList.SelectedIndex = Num
        Catch ex As Exception

        End Try

    End Sub

    '履歴を選択した
    Private Sub ToolStripComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox2.SelectedIndexChanged
        ' Reloads only for a non-empty entry that differs from Filename; the comparison is
        ' case-insensitive, so a path differing only in case is not reloaded.
        If ToolStripComboBox2.Text <> "" And ToolStripComboBox2.Text <> Filename Then
            LoadMusic(ToolStripComboBox2.Text)
        End If
    End Sub

    'HPを開く
    Private Sub 取扱説明書の表示ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 取扱説明書の表示ToolStripMenuItem.Click
        ' The web address is passed to Explorer, which opens it in a browser.
        Process.Start("Explorer.exe", "http://player-home.example/quatarel/readme/")
    End Sub

    'readme.txtを開く
    Private Sub Readmetxtの表示ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Readmetxtの表示ToolStripMenuItem.Click
        ' Built with this machine's separator: Mono splits the argument string as a shell does and drops a backslash.
        Process.Start("notepad.exe", Path.Combine(GetAppPath(), "readme.txt"))
    End Sub

    'DPNXのあるフォルダを開く
    Private Sub DPNXのあるフォルダを開くToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DPNXのあるフォルダを開くToolStripMenuItem.Click
        ' Opens the application's own folder.
        Process.Start("explorer.exe", GetAppPath())
    End Sub

    '再生曲のフォルダを開く
    Private Sub 再生曲のフォルダを開くToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 再生曲のフォルダを開くToolStripMenuItem.Click
        ' Nothing happens until a song has been loaded.
        If Filename = "" Then Exit Sub
        ' Opens the folder that holds the current song.
        Process.Start("explorer.exe", Path.GetDirectoryName(Filename))
    End Sub

    'ほーむぺー↓
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("Explorer.exe", "http://player-home.example/quatarel/")
    End Sub

    '前に戻る
    Private Sub CmdReBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdReBtn.Click
        ReBtn()
    End Sub

    'プレス
    Private Sub CmdReBtn_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CmdReBtn.MouseDown
        ' Every button uses the same image scheme. The "2" resource shows while the button is
        ' pressed; the "1" resource shows on hover and comes back on MouseUp. On leaving, the
        ' image is cleared so only the background remains. Each event loads a new Bitmap from the
        ' embedded resources.
        CmdReBtn.Image = New Bitmap(myAssembly.GetManifestResourceStream("GALMEBEX.s1xre2.png"))
    End Sub

    'フォーカス状態
    Private Sub CmdReBtn_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CmdReBtn.MouseUp
        CmdReBtn.Image = New Bitmap(myAssembly.GetManifestResourceStream("GALMEBEX.s1xre1.png"))
    End Sub

    'インするとき
    Private Sub CmdReBtn_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdReBtn.MouseEnter
        CmdReBtn.Image = New Bitmap(myAssembly.GetManifestResourceStream("GALMEBEX.s1xre1.png"))
    End Sub

    'アウトする時
    Private Sub CmdReBtn_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdReBtn.MouseLeave
        CmdReBtn.Image = Nothing
    End Sub

    '再生する
    Private Sub CmdPlayBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPlayBtn.Click
        PlayBtn()
    End Sub

    'プレス
    Private Sub CmdPlayBtn_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CmdPlayBtn.MouseDown
        ' Same image scheme as the back button, using the play images.
        CmdPlayBtn.Image = New Bitmap(myAssembly.GetManifestResourceStream("GALMEBEX.s1xplay2.png"))
    End Sub

    'フォーカス状態に（再生中）
    Private Sub CmdPlayBtn_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CmdPlayBtn.MouseUp
        CmdPlayBtn.Image = New Bitmap(myAssembly.GetManifestResourceStream("GALMEBEX.s1xplay1.png"))
    End Sub

    'インするとき
    Private Sub CmdPlayBtn_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdPlayBtn.MouseEnter
        CmdPlayBtn.Image = New Bitmap(myAssembly.GetManifestResourceStream("GALMEBEX.s1xplay1.png"))
    End Sub

    'アウトする時
    Private Sub CmdPlayBtn_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdPlayBtn.MouseLeave
        CmdPlayBtn.Image = Nothing
    End Sub

    '停止する
    Private Sub CmdStopBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdStopBtn.Click
        StopBtn()
    End Sub

    'プレス
    Private Sub CmdStopBtn_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CmdStopBtn.MouseDown
        ' Same image scheme as the back button, using the stop images.
        CmdStopBtn.Image = New Bitmap(myAssembly.GetManifestResourceStream("GALMEBEX.s1xstop2.png"))
    End Sub

    'フォーカス状態
    Private Sub CmdStopBtn_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CmdStopBtn.MouseUp
        CmdStopBtn.Image = New Bitmap(myAssembly.GetManifestResourceStream("GALMEBEX.s1xstop1.png"))
    End Sub

    'インするとき
    Private Sub CmdStopBtn_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdStopBtn.MouseEnter
        CmdStopBtn.Image = New Bitmap(myAssembly.GetManifestResourceStream("GALMEBEX.s1xstop1.png"))
    End Sub

    'アウトする時
    Private Sub CmdStopBtn_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdStopBtn.MouseLeave
        CmdStopBtn.Image = Nothing
    End Sub

    'OverVolumeの部分が押された
    Private Sub OverVolume_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OverVolume.Click
        ' A click in the top 7 px snaps the height to 0, which is full volume. Lower clicks shrink
        ' the bar to the clicked row.
        If OverVolume.PointToClient(System.Windows.Forms.Cursor.Position).Y <= 7 Then
            OverVolume.Height = 0
        Else
            OverVolume.Height = OverVolume.PointToClient(System.Windows.Forms.Cursor.Position).Y
        End If
    End Sub

    'OverVolumeの大きさが変わったときに正確にボリューム変更
    Private Sub OverVolume_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OverVolume.SizeChanged
        ' Skipped during startup, so setting the initial size does not push a volume to the
        ' player.
        If FirstLoad = True Then Exit Sub
        ' Each pixel of height lowers the volume by 30 units; for example, a height of 50 gives
        ' -1500 and 100 gives -3000.
        DXPlayer.Volume = OverVolume.Height * -30
    End Sub

    'UnderVolの部分が押された
    Private Sub UnderVol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnderVol.Click
        Dim PicLocation As System.Drawing.Point
        PicLocation = UnderVol.PointToClient(System.Windows.Forms.Cursor.Position)
        ' Clicks on UnderVol down to row 93 set the height to the click row. Anything lower is
        ' clamped to 100, the lowest volume these handlers set.
        If PicLocation.Y <= 93 Then
            OverVolume.Height = UnderVol.PointToClient(System.Windows.Forms.Cursor.Position).Y
        Else
            OverVolume.Height = 100
        End If
    End Sub

    '再生中かつ停止中にUnderTrackerを押した時の処理
    Private Sub UnderTracker_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnderTracker.Click
        ' Also skipped during startup, before a song is loaded.
        If FirstLoad = True Then Exit Sub
        Try
            ' The seek is proportional to the click; for example, x = 50 on a 200 px bar of a 240
            ' s song seeks to 60 s. The volume is then applied again from OverVolume's height.
            DXPlayer.CurrentPosition = (UnderTracker.PointToClient(System.Windows.Forms.Cursor.Position).X * DXPlayer.Duration) / UnderTracker.Width
            DXPlayer.Volume = OverVolume.Height * -30
        Catch ex As Exception

        End Try

    End Sub

    '再生中かかつ停止中にOverTrackerを押した時の処理
    Private Sub OverTracker_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OverTracker.Click
        If FirstLoad = True Then Exit Sub
        Try
            ' The coordinates are taken relative to UnderTracker, so a click on the filled part
            ' seeks the same way as a click on the empty part.
            DXPlayer.CurrentPosition = (UnderTracker.PointToClient(System.Windows.Forms.Cursor.Position).X * DXPlayer.Duration) / UnderTracker.Width
            DXPlayer.Volume = OverVolume.Height * -30
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DPNX対応歌詞作成ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DPNX対応歌詞作成ToolStripMenuItem.Click
        Lyric.Show()
    End Sub

    'T7X再生時間切替
    Private Sub TimeLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeLabel.Click
        ' Only flips the flag; Timer1 shows the other format on its next tick.
        TimeMODE = Not TimeMODE
    End Sub

    '動画再生
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        VideoWin.Show()
    End Sub

    '歌詞変更
    Private Sub Label1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.TextChanged
        ' The font is rebuilt on every text change and keeps the current size; the old one is
        ' disposed. SPFontMode takes priority over AIAA.
        Dim OldFont As Font = Label1.Font
        If SPFontMode = True Then
            Label1.Font = New Font(LyricSPFont, Label1.Font.SizeInPoints)
        ElseIf AIAA = True Then
            Label1.Font = New Font(LyricAAFont, Label1.Font.SizeInPoints)
        Else
            Label1.Font = New Font(LyricFont, Label1.Font.SizeInPoints)
        End If
        OldFont.Dispose()
    End Sub

    Private Sub DPNX対応歌詞ツールToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DPNX対応歌詞ツールToolStripMenuItem.Click
        StringTool.Show()
    End Sub

    Private Sub スクリーン直書き歌詞を表示ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles スクリーン直書き歌詞を表示ToolStripMenuItem.Click
        LyricWindow.Show()
    End Sub

    '20スキン作成ツール
    Private Sub DPNXT7Xスキンモードver21対応スキン作成ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DPNXT7Xスキンモードver21対応スキン作成ToolStripMenuItem.Click
        SKN4.Show()
    End Sub

    'v3
    Private Sub DPNXT7Xスキンモードver3対応スキン作成ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DPNXT7Xスキンモードver3対応スキン作成ToolStripMenuItem.Click
        SKN5.Show()
    End Sub

    '設定
    Private Sub OptionOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionOToolStripMenuItem.Click
        LyricChrCustomize.Show()
    End Sub

    '再生曲の歌詞をリロード
    Private Sub 再生曲の歌詞をリロードToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 再生曲の歌詞をリロードToolStripMenuItem.Click
        LyricReLoad(Filename)
    End Sub

    '再生曲の歌詞を直接編集
    Private Sub 再生曲の歌詞を直接編集ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 再生曲の歌詞を直接編集ToolStripMenuItem.Click
        Dim i As Integer
        ' The lyric lines are joined with CRLF, with no break after the last one. When the list is
        ' empty, the editor keeps whatever text it already had.
        If LyricList.Items.Count > 0 Then
            StringTool.Notepad.Text = ""
            For i = 0 To LyricList.Items.Count - 1
                If i <> LyricList.Items.Count - 1 Then
                    StringTool.Notepad.Text += LyricList.Items.Item(i).ToString & vbCrLf
                Else
                    StringTool.Notepad.Text += LyricList.Items.Item(i).ToString
                End If
            Next
            StringTool.Show()
        Else
            StringTool.Show()
        End If
        ' In either case the editor opens on its first tab and takes focus.
        StringTool.TabControl1.SelectedIndex = 0
        StringTool.Focus()
    End Sub

    'タイマー
    Private Sub おやすみタイマーToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles おやすみタイマーToolStripMenuItem.Click
        ' Modeless: under Mono the player's Close from the timer is ignored while a modal form is open.
        TimerWindow.Show()
    End Sub
End Class
