''' <summary>
''' Drives the lyric maker, the Lyric form opened from Form1's menu: it stamps lines with the
''' playing position, edits them, runs its special steps, saves them beside the track as .lrc in
''' code page 932, and loads text by dialog or drop before sending it to StringTool. Each body runs
''' through Run, sets controls directly and calls private handlers with Fire, and dialog answers are
''' queued with Answer before the click that opens the dialog. While the maker is open it holds
''' Form1's CMDPanel, and it gives the panel back when closed.
''' </summary>
Public Class LyricMakerTests

    <Fact>
    Public Sub TheLyricMakerStampsEditsAndSavesThePlayingTracksLyrics()
        Run(Sub()
                Dim Song As String = Track("maker.wav", 30, "delay:1.00", "SPFont:", "", "hello", "005.00;old", "last")
                LoadMusic(Song)
                Forms.Form1.DPNX対応歌詞作成ToolStripMenuItem.PerformClick()
                Dim L As Lyric = Forms.Lyric
                Pump(100)
                Assert.True(L.Controls.Contains(Forms.Form1.CMDPanel))
                PlayBtn()
                ' Position 12.3 is stamped as 012.30: three digits of seconds and two decimals.
                DXPlayer.CurrentPosition = 12.3
                For i As Integer = 0 To 4
                    L.ListBox1.SelectedIndex = i
                    ' A click stamps the clicked line: an old time is replaced, a bare line gains
                    ' one, an empty line becomes "012.30; ", and the delay: and SPFont: lines stay
                    ' as they are.
                    Fire(L, "ListBox1_Click")
                Next
                Assert.Equal({"delay:1.00", "SPFont:", "012.30; ", "012.30;hello", "012.30;old", "last"}, Items(L.ListBox1.Items))
                Fire(L, "Lyric_KeyPress", New KeyPressEventArgs(Chr(13)))
                Assert.Equal("012.30;last", L.ListBox1.Items(5))
                L.ListBox1.SelectedIndex = 3
                L.EditText.Text = "001.00;hi"
                L.EditBtn.PerformClick()
                L.SpecialMethod.SelectedIndex = 1
                L.SpecialBtn.PerformClick()
                L.SpecialMethod.SelectedIndex = 0
                L.SpecialBtn.PerformClick()
                Answer(DialogResult.OK, DialogResult.No)
                L.LyricSaveBtn.PerformClick()
                ' The special steps leave a delay:0.00 line first, and the same lines go both to
                ' the file and to Form1's LyricList.
                Dim Saved As String() = {"delay:0.00", "delay:1.00", "SPFont:", "012.30; ", "001.00;hi", "012.30;old", "012.30;last"}
                Assert.Equal(Saved, File.ReadAllLines(Path.ChangeExtension(Song, "lrc"), Text.Encoding.GetEncoding(932)))
                Assert.Equal(Saved, Items(Forms.Form1.LyricList.Items))
                L.Close()
                Assert.True(Forms.Form1.Controls.Contains(Forms.Form1.CMDPanel))
            End Sub)
    End Sub

    <Fact>
    Public Sub TheLyricMakerLoadsADroppedOrChosenFileAndHandsItsLinesToTheStringTool()
        Run(Sub()
                Dim Text As String = Path.Combine(Folder, "words.txt")
                WriteLines(Text, "一行目", "二行目")
                Forms.Form1.DPNX対応歌詞作成ToolStripMenuItem.PerformClick()
                Dim L As Lyric = Forms.Lyric
                L.OpenText.FileName = Text
                Answer(DialogResult.OK)
                L.LyricLoadBtn.PerformClick()
                Assert.Equal({"一行目", "二行目"}, Items(L.ListBox1.Items))
                Fire(L, "ListBox1_DragDrop", Drop(Path.Combine(Folder, "song.mp3")))
                ' Dropping a file that is not text empties the list.
                Assert.Empty(L.ListBox1.Items)
                Fire(L, "ListBox1_DragDrop", Drop(Text))
                Assert.Equal({"一行目", "二行目"}, Items(L.ListBox1.Items))
                L.LyricNoteSend.PerformClick()
                Assert.Equal("一行目" & vbCrLf & "二行目", Forms.StringTool.Notepad.Text)
                Assert.Equal(0, Forms.StringTool.TabControl1.SelectedIndex)
                Forms.StringTool.Close()
                L.Close()
            End Sub)
    End Sub

End Class
