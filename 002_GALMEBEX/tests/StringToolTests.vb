''' <summary>
''' Exercises the string tool through its buttons and drop handlers, with every expected output
''' given literally so each test pins the exact text format. Press selects the button's own tab
''' before clicking it, so each action runs with its page showing.
''' </summary>
Public Class StringToolTests

    ''' <summary>Clicks a button of the string tool on its own tab, as a user would.</summary>
    Private Shared Sub Press(ByVal B As Button)
        ' Walks up the parents until a TabPage is reached. A button inside no TabPage would run
        ' Page down to Nothing and fail on Page.Parent.
        Dim Page As Control = B.Parent
        Do Until TypeOf Page Is TabPage
            Page = Page.Parent
        Loop
        Forms.StringTool.TabControl1.SelectedTab = Page
        B.PerformClick()
    End Sub

    <Fact>
    Public Sub TheJoinerTurnsLineBreaksIntoBR()
        Run(Sub()
                Forms.StringTool.Show()
                ' Both CRLF and a bare LF must become <BR>.
                Forms.StringTool.MLText.Text = "a" & vbCrLf & "b" & vbLf & "c"
                Press(Forms.StringTool.MLBtn)
                Assert.Equal("a<BR>b<BR>c", Forms.StringTool.MLResultText.Text)
                Forms.StringTool.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub TwoDroppedLyricsAreMergedInTimeOneLineAChangeAndSaved()
        Run(Sub()
                Dim S As StringTool = Forms.StringTool
                S.Show()
                ' The untimed line is dropped when a.lrc is read, and a .txt file is accepted on
                ' the B side.
                WriteLines(Path.Combine(Folder, "a.lrc"), "1.00;foo", "no time")
                WriteLines(Path.Combine(Folder, "b.txt"), "1.50;bar")
                Fire(S, "LyricAList_DragDrop", Drop(Path.Combine(Folder, "a.lrc")))
                Fire(S, "LyricBList_DragDrop", Drop(Path.Combine(Folder, "b.txt")))
                Assert.Equal({"1.00;foo"}, Items(S.LyricAList.Items))
                Press(S.UnionButton)
                ' Each time from either list gets one line holding A's current text, then <BR>,
                ' then B's current text. At 0.00 both are empty, at 1.00 only foo has started, and
                ' at 1.50 bar joins it.
                Assert.Equal({"0.00;<BR>", "1.00;foo<BR>", "1.50;foo<BR>bar"}, Items(S.LyricUnionList.Items))
                S.SaveUnion.FileName = Path.Combine(Folder, "union.lrc")
                Answer(DialogResult.OK)
                Press(S.UnionSaveBtn)
                Assert.Equal(Items(S.LyricUnionList.Items), File.ReadAllLines(Path.Combine(Folder, "union.lrc")))
                S.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub EachDroppedTrackGetsTheNextLyricAttached()
        Run(Sub()
                Dim S As StringTool = Forms.StringTool
                S.Show()
                WriteLines(Path.Combine(Folder, "1.lrc"), "1.00;first")
                WriteLines(Path.Combine(Folder, "2.lrc"), "1.00;second")
                ' The files are dropped as 2 and then 1, yet 1.lrc is current, so the list does
                ' not keep the drop order.
                Fire(S, "AttachList_DragDrop", Drop(Path.Combine(Folder, "2.lrc"), Path.Combine(Folder, "1.lrc")))
                Assert.Equal(Path.Combine(Folder, "1.lrc"), S.AttachList.Text)
                Assert.True(S.MusicOK)
                ' Dropping a track writes the current lyric beside it under the track's name with
                ' a .lrc extension. It then reports that path, removes the lyric from the list and
                ' selects the next one.
                Fire(S, "AttachPanel_DragDrop", Drop(Path.Combine(Folder, "song.mp3")))
                Assert.Equal({"1.00;first"}, File.ReadAllLines(Path.Combine(Folder, "song.lrc")))
                Assert.Equal(Path.Combine(Folder, "song.lrc") & "を作成しました。", S.Label2.Text)
                Assert.Equal({Path.Combine(Folder, "2.lrc")}, Items(S.AttachList.Items))
                Assert.Equal(0, S.AttachList.SelectedIndex)
                S.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub TheChosenFontIsAppliedToTheTextBoxes()
        Run(Sub()
                LyricFont = New FontFamily("IPAGothic")
                Forms.StringTool.Show()
                Assert.Equal("IPAGothic", Forms.StringTool.StringFont.Items(1))
                Forms.StringTool.StringFont.SelectedIndex = 1
                Assert.Equal("IPAGothic", Forms.StringTool.Notepad.Font.Name)
                Assert.Equal("IPAGothic", Forms.StringTool.FadeText.Font.Name)
                Forms.StringTool.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub TheSevenAnimationsBuildTheirFrames()
        Run(Sub()
                ' Expected frames for "abc", one array per AnimeSelect index. They are: typed in,
                ' typed with a _ cursor, right-aligned with half-width then full-width spaces,
                ' erased from the left keeping the width with half-width then full-width spaces,
                ' and erased without padding.
                Dim Frames As String()() = {
                    New String() {"", "a", "ab", "abc"},
                    New String() {"", "_", "a", "a_", "ab", "ab_", "abc"},
                    New String() {"   ", "  a", " ab", "abc"},
                    New String() {"　　　", "　　a", "　ab", "abc"},
                    New String() {"abc", " bc", "  c", "   "},
                    New String() {"abc", "　bc", "　　c", "　　　"},
                    New String() {"abc", "bc", "c", ""}}
                Forms.StringTool.Show()
                Forms.StringTool.AnimeFromText.Text = "abc"
                For i As Integer = 0 To 6
                    Forms.StringTool.AnimeSelect.SelectedIndex = i
                    Press(Forms.StringTool.AnimeGenBtn)
                    ' The result is every frame followed by CRLF, the last one included.
                    Assert.Equal(String.Join(vbCrLf, Frames(i)) & vbCrLf, Forms.StringTool.AnimeResultText.Text)
                Next
                Forms.StringTool.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub TimesAreSpreadByAStepOrBetweenStartAndEnd()
        Run(Sub()
                Dim S As StringTool = Forms.StringTool
                S.Show()
                S.TimeText.Text = "1" & vbCrLf & "2" & vbCrLf & "3" & vbCrLf & "4" & vbCrLf & "5"
                Press(S.TimeAddCalc)
                ' Five lines spread from 0 to 10 give a step of 10 / (5 − 1) = 2.5, with times
                ' formatted as 000.00.
                Assert.Equal({"000.00;1", "002.50;2", "005.00;3", "007.50;4", "010.00;5"}, S.TimeText.Lines)
                S.TimeStart.Value = 10
                ' A start of 10 is answered with a message and leaves the lines as they were.
                Answer(DialogResult.OK)
                Press(S.TimeAddCalc)
                Assert.Equal("010.00;5", S.TimeText.Lines(4))
                S.TimeStart.Value = 0
                S.TimeAddMode.Checked = True
                S.BPM.Value = 150
                Press(S.BPMCalc)
                ' At 150 BPM one beat is 60 / 150 = 0.4 s, which becomes the step used in add
                ' mode.
                Assert.Equal(0.4D, S.TimeAdd.Value)
                S.TimeText.Text = "a" & vbCrLf & "b;x" & vbCrLf & "c"
                Press(S.TimeAddCalc)
                ' The text after an existing ; is kept and the old prefix is replaced, so b;x
                ' becomes 000.40;x.
                Assert.Equal({"000.00;a", "000.40;x", "000.80;c"}, S.TimeText.Lines)
                S.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub TheNotepadLoadsFromAndSendsToTheLyricMaker()
        Run(Sub()
                Forms.Lyric.ListBox1.Items.Clear()
                Forms.Lyric.ListBox1.Items.AddRange({"1.00;a", "2.00;b"})
                Dim S As StringTool = Forms.StringTool
                S.Show()
                Press(S.NoteLoadBtn)
                Assert.Equal("1.00;a" & vbCrLf & "2.00;b", S.Notepad.Text)
                S.Notepad.Text = "3.00;c" & vbCrLf & "no time"
                Press(S.NoteSendBtn)
                ' Sending shows the lyric maker, marks it ready and clears SendLyricBoot, and the
                ' untimed line is passed through unchanged.
                Assert.True(Forms.Lyric.Visible And Forms.Lyric.LyricReady.Checked And Not S.SendLyricBoot)
                Assert.Equal({"3.00;c", "no time"}, Items(Forms.Lyric.ListBox1.Items))
                Forms.Lyric.Close()
                S.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub TheFadeTypesEachLineInWithAndWithoutBlend()
        Run(Sub()
                Dim S As StringTool = Forms.StringTool
                S.Show()
                S.FadeText.Text = "10.00;ab" & vbCrLf & "11.00;c"
                Press(S.FadeBtn)
                ' Each line is typed in 0.03 s steps with ♪ as the cursor. With blend, the next
                ' line types over the remaining characters of the previous one (♪b, c♪). Without
                ' blend, it starts from ♪ alone.
                Assert.Equal({"010.00;♪", "010.03;a♪", "010.06;ab", "011.00;♪b", "011.03;c♪", "011.06;c", ""}, S.FadeText.Lines)
                S.FadeBlend.Checked = False
                S.FadeText.Text = "10.00;ab" & vbCrLf & "11.00;c"
                Press(S.FadeBtn)
                Assert.Equal({"010.00;♪", "010.03;a♪", "010.06;ab", "011.00;♪", "011.03;c", ""}, S.FadeText.Lines)
                S.Close()
            End Sub)
    End Sub

End Class
