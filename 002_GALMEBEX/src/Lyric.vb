' A Windows Forms editor for timed lyric files: lines are loaded from a text file, a drop or the
' main form into ListBox1, stamped with the player's current position, edited, and written beside
' the music file as a .lrc file. MusicReady and LyricReady gate saving and stamping, and ClickTime
' decides whether a list click stamps. Text compare makes the Like and = checks below ignore case,
' so ".TXT" and ".txt" both match.
Option Compare Text
Imports System.IO
Imports System.Text
Public Class Lyric

    Private Sub LyricLoadBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LyricLoadBtn.Click

        If OpenText.ShowDialog = Windows.Forms.DialogResult.OK Then
            ListBox1.Items.Clear()
            ' Code page 932 is used both here and when saving, so a file written by this form
            ' reads back the same way.
            Dim _Reader As New StreamReader(OpenText.FileName, System.Text.Encoding.GetEncoding(932))
            While _Reader.Peek > -1
                ListBox1.Items.Add(_Reader.ReadLine) 'Srteamで読み出しとか
            End While
            _Reader.Close()
            LyricReady.Checked = True
        End If

    End Sub

    Private Sub LyricSaveBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LyricSaveBtn.Click
        ' Saving needs a non-empty list, a known music path and loaded lyrics.
        If ListBox1.Items.Count = 0 Or Not MusicReady.Checked Or Not LyricReady.Checked Then Exit Sub

        ' The .lrc path swaps the last three characters of Filename for "lrc", so "song.mp3" gives
        ' "song.lrc". This assumes a three-letter extension.
        If MsgBox(Filename.Substring(0, Filename.Length - 3) + "lrc" & vbCr & "を作成します。よろしいですか？", MsgBoxStyle.OkCancel, "確認") = MsgBoxResult.Ok Then
            ' False overwrites any existing file rather than appending to it.
            Dim _Writer As New StreamWriter(Filename.Substring(0, Filename.Length - 3) + "lrc", False, System.Text.Encoding.GetEncoding(932))
            Dim i As Integer
            For i = 0 To ListBox1.Items.Count - 1
                _Writer.WriteLine(ListBox1.Items(i))
            Next
            _Writer.Close()
            If MsgBox("保存したデータをメモ帳で開きますか？", MsgBoxStyle.YesNo, "メモ帳") = MsgBoxResult.Yes Then
                Process.Start("notepad.exe", Filename.Substring(0, Filename.Length - 3) + "lrc")
            End If
            ' After the file is written and closed, LyricReLoad is called with the music path.
            LyricReLoad(Filename)
        End If
    End Sub

    Private Sub ListBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.Click

        ' Stamping happens only when music and lyrics are ready, a line is selected, and ClickTime
        ' is on. Right-clicking the list toggles ClickTime, and ActionBtn forces it on.
        If MusicReady.Checked And LyricReady.Checked And ListBox1.SelectedIndex <> -1 And ClickTime.Checked Then
            If ListBox1.Text = "" Then
                ' With a position of 12.5, an empty line becomes "012.50; ".
                ListBox1.Items(ListBox1.SelectedIndex) = DXPlayer.CurrentPosition.ToString("000.00") + "; "
            Else
                ' "delay:" lines and the exact "SPFont:" line are never stamped, but they are
                ' still copied into EditText.
                If ListBox1.Text Like "delay:*" Then GoTo ListEnd
                If ListBox1.Text = "SPFont:" Then GoTo ListEnd
                If ListBox1.Text Like "*;*" Then
                    ' An existing stamp is replaced by keeping only the text after the first ";",
                    ' so "003.10;hello" becomes "012.50;hello".
                    ListBox1.Items(ListBox1.SelectedIndex) = DXPlayer.CurrentPosition.ToString("000.00") + ";" + ListBox1.Text.Substring(ListBox1.Text.IndexOf(";") + 1)
                Else
                    ListBox1.Items(ListBox1.SelectedIndex) = DXPlayer.CurrentPosition.ToString("000.00") + ";" + ListBox1.Text
                End If
            End If
        End If
ListEnd:
        EditText.Text = ListBox1.Text
    End Sub


    Private Sub ListBox1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListBox1.DragDrop

        Dim Data() As String = CType(e.Data.GetData(DataFormats.FileDrop, False), String())
        ' The list is cleared before the extension check, and only the first dropped file is read.
        ListBox1.Items.Clear()

        If Data(0) Like "*.txt" Or Data(0) Like "*.lrc" Or Data(0) Like "*.dpl" Then
            Dim _Reader As New StreamReader(Data(0), System.Text.Encoding.GetEncoding(932))
            While _Reader.Peek > -1
                ListBox1.Items.Add(_Reader.ReadLine) 'Srteamで読み出しとか
            End While
            _Reader.Close()
            LyricReady.Checked = True
        End If

    End Sub

    Private Sub ListBox1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListBox1.DragEnter

        If Not e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.None
        Else
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    Private Sub Lyric_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' This gives CMDPanel and Label1 back to Form1 and restores its size. Lyric_Shown borrowed
        ' them.
        If Not Form1.Controls.Contains(Form1.CMDPanel) Then
            Form1.Controls.Add(Form1.CMDPanel)
            Form1.CMDPanel.Left = 200
            Form1.CMDPanel.Top = 0
            Form1.Controls.Add(Form1.Label1)
            Form1.Label1.Left = 200
            Form1.Label1.Top = 100
            Form1.ClientSize = New Size(600, 200)
            Form1.WindowState = FormWindowState.Normal
        End If

    End Sub

    Private Sub Lyric_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Keys are ignored while EditText has focus, so typing into the editor does not play, stop
        ' or stamp.
        If EditText.Focused Then Exit Sub
        Select Case e.KeyChar
            Case "5"c
                PlayBtn()
            Case "2"c
                StopBtn()
            Case Chr(Keys.Enter)
                ActionBtn.PerformClick()
        End Select
    End Sub

    Private Sub ActionBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActionBtn.Click
        ' This exits when the last line, or nothing in an empty list, is selected. With no
        ' selection, SelectedIndex -1 advances to 0, the first line.
        If ListBox1.SelectedIndex >= ListBox1.Items.Count - 1 Then Exit Sub
        Dim ClickTime_Checked As Boolean = ClickTime.Checked
        ' ClickTime is forced on so that the simulated click always stamps. Its previous state is
        ' restored afterwards.
        ClickTime.Checked = True
        ListBox1.SelectedIndex += 1
        ListBox1_Click(ActionBtn, e)
        ClickTime.Checked = ClickTime_Checked
    End Sub

    Private Sub Lyric_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Filename <> "" Then MusicReady.Checked = True
        ' When the main form's lyric timer is running and this form was not opened by StringTool,
        ' the main form's lyric list is reused.
        If Not StringTool.SendLyricBoot AndAlso Form1.LyricTimer.Enabled Then
            ListBox1.Items.Clear()
            ListBox1.Items.AddRange(Form1.LyricList.Items)
            LyricReady.Checked = True
        End If
        SpecialMethod.SelectedIndex = 0

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        TextBox1.Text = ""
    End Sub

    Private Sub Lyric_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        If Not Me.Controls.Contains(Form1.CMDPanel) Then
            ' Adding Form1's controls to this form takes them off Form1, because a control has one
            ' parent. Form1 is then minimised until this form closes.
            Me.Controls.Add(Form1.CMDPanel)
            Form1.CMDPanel.Top = 12
            Form1.CMDPanel.Left = 12
            Me.Controls.Add(Form1.Label1)
            Form1.Label1.Top = 12
            Form1.Label1.Left = 412
            Form1.ClientSize = New Size(200, 200)
            Form1.WindowState = FormWindowState.Minimized
        End If
        Me.Activate()
    End Sub

    Private Sub LyricNoteSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LyricNoteSend.Click
        If ListBox1.Items.Count > 0 Then
            StringTool.Notepad.Text = ""
            ' The lines are joined with CRLF and no trailing newline. An empty list leaves
            ' Notepad's text unchanged.
            For i As Integer = 0 To ListBox1.Items.Count - 1
                If i = ListBox1.Items.Count - 1 Then
                    StringTool.Notepad.Text += ListBox1.Items.Item(i).ToString
                Else
                    StringTool.Notepad.Text += ListBox1.Items.Item(i).ToString & vbCrLf
                End If
            Next
            StringTool.Show()
        Else
            StringTool.Show()
        End If
        StringTool.TabControl1.SelectedIndex = 0
        StringTool.Focus()
    End Sub

    Private Sub EditBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditBtn.Click
        If ListBox1.SelectedIndex >= 0 Then
            ListBox1.Items(ListBox1.SelectedIndex) = EditText.Text
        End If
    End Sub

    Private Sub ListBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ClickTime.Checked = Not ClickTime.Checked
        End If
    End Sub

    Private Sub SpecialBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpecialBtn.Click
        If Not LyricReady.Checked Then Exit Sub
        ' A second "SPFont:" line is refused, but other special lines may be inserted more than
        ' once. Each one goes at the top of the list.
        If ListBox1.Items.Contains("SPFont:") And SpecialMethod.Text = "SPFont:" Then Exit Sub
        ListBox1.Items.Insert(0, SpecialMethod.Text)
    End Sub
End Class
