''' <summary>
''' Covers how Form1 plays a track: loading it with the .lrc beside it, the play, stop and rewind
''' controls and their keys, the time display and tracker, volume, seeking, repeat, lyric timing
''' with delay: lines and script rules, shortcut keys and button images. The last three tests call
''' LSReplace, GetLeftSC, GetRightSC, SavefromArray and LoadtoArray straight on the test thread. The
''' rest run through Run with silent WAVs from Track. Most of them set DXPlayer.CurrentPosition and
''' fire the Tick handlers, so they do not wait on real time; the tests of the clock itself are the
''' exception.
''' </summary>
Public Class PlaybackTests

    <Fact>
    Public Sub LoadMusicOpensTheTrackWithTheLyricBesideIt()
        Run(Sub()
                Dim Song As String = Track("song.wav", 3, "0.00;one", "1.00;two")
                LoadMusic(Song)
                Assert.Equal("song - QUATAREL-S1X", Forms.Form1.Text)
                Assert.Equal(Song, Forms.Form1.ToolStripComboBox2.Items(0))
                Assert.Equal({"0.00;one", "1.00;two"}, Items(Forms.Form1.LyricList.Items))
                Assert.True(Forms.Form1.LyricTimer.Enabled)
                Assert.True(Forms.Lyric.MusicReady.Checked And Forms.Lyric.LyricReady.Checked)
                ' A missing file changes nothing: the caption and Filename keep the track loaded
                ' before it.
                LoadMusic(Path.Combine(Folder, "missing.wav"))
                Assert.Equal("song - QUATAREL-S1X", Forms.Form1.Text)
                Assert.Equal(Song, Filename)
            End Sub)
    End Sub

    <Fact>
    Public Sub PlayPauseStopAndRewindMoveTheClock()
        Run(Sub()
                LoadMusic(Track("clock.wav", 30))
                Pump(300)
                ' LoadMusic already started playback, so this click pauses the track after about
                ' 0.3 s.
                Fire(Forms.Form1, "CmdPlayBtn_Click")
                Dim Paused As Double = DXPlayer.CurrentPosition
                Assert.True(Paused > 0.2 And Not DXPlayer.Playing)
                Pump(200)
                Assert.Equal(Paused, DXPlayer.CurrentPosition)
                ' The 5 key resumes, so the clock moves past the paused point again; the 4 key
                ' then goes back to the start and keeps playing.
                KeyboardAct("5"c)
                Pump(200)
                Assert.True(DXPlayer.CurrentPosition > Paused + 0.1)
                KeyboardAct("4"c)
                Assert.True(DXPlayer.CurrentPosition < 0.1 And DXPlayer.Playing)
                Fire(Forms.Form1, "CmdStopBtn_Click")
                Assert.Equal(0, DXPlayer.CurrentPosition)
                Assert.False(DXPlayer.Playing)
                KeyboardAct("2"c)
                Fire(Forms.Form1, "CmdReBtn_Click")
                Assert.Equal(0, DXPlayer.CurrentPosition)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheTimeDisplayShowsElapsedOrRemainingTimeAndTheTrackerFollows()
        Run(Sub()
                LoadMusic(Track("long.wav", 70))
                PlayBtn()
                DXPlayer.CurrentPosition = 65
                Fire(Forms.Form1, "Timer1_Tick")
                ' At 65 s of 70 the label reads 1:05 / 1:10, and the tracker fills 65/70 of the
                ' width of UnderTracker.
                Assert.Equal("1:05 / 1:10", Forms.Form1.TimeLabel.Text)
                Assert.Equal(CInt(65 * Forms.Form1.UnderTracker.Width / 70), Forms.Form1.OverTracker.Width)
                ' A click on the label switches to remaining time: 70 − 65 = 5 s, shown as -0:05.
                Fire(Forms.Form1, "TimeLabel_Click")
                Fire(Forms.Form1, "Timer1_Tick")
                Assert.Equal("-0:05 / 1:10", Forms.Form1.TimeLabel.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub VolumeKeysAndTheBarStayWithinTheRangeAndSetTheDeviceVolume()
        Run(Sub()
                LoadMusic(Track("volume.wav", 3))
                ' The height of OverVolume runs from 0 to 100, and the + and - keys stop at those
                ' ends.
                Forms.Form1.OverVolume.Height = 0
                KeyboardAct("+"c)
                Assert.Equal(0, Forms.Form1.OverVolume.Height)
                KeyboardAct("-"c)
                Assert.Equal(1, Forms.Form1.OverVolume.Height)
                ' The device volume is -30 per unit of height: 1 gives -30, and 40 gives -1200.
                Assert.Equal(-30, DXPlayer.Volume)
                Forms.Form1.OverVolume.Height = 100
                KeyboardAct("-"c)
                Assert.Equal(100, Forms.Form1.OverVolume.Height)
                Cursor.Position = Forms.Form1.UnderVol.PointToScreen(New Point(5, 40))
                ' A click sets the height from the cursor's y in the bar: 40 gives 40, while 97
                ' gives 100.
                Fire(Forms.Form1, "UnderVol_Click")
                Assert.Equal(40, Forms.Form1.OverVolume.Height)
                Assert.Equal(-1200, DXPlayer.Volume)
                Cursor.Position = Forms.Form1.UnderVol.PointToScreen(New Point(5, 97))
                Fire(Forms.Form1, "UnderVol_Click")
                Assert.Equal(100, Forms.Form1.OverVolume.Height)
                Cursor.Position = Forms.Form1.OverVolume.PointToScreen(New Point(5, 3))
                Fire(Forms.Form1, "OverVolume_Click")
                Assert.Equal(0, Forms.Form1.OverVolume.Height)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheTrackerSeeksToThePointClicked()
        Run(Sub()
                LoadMusic(Track("seek.wav", 70))
                PlayBtn()
                Cursor.Position = Forms.Form1.UnderTracker.PointToScreen(New Point(Forms.Form1.UnderTracker.Width \ 2, 5))
                Fire(Forms.Form1, "UnderTracker_Click")
                ' Half the width of a 70 s track seeks to about 35 s.
                Assert.InRange(DXPlayer.CurrentPosition, 34, 36)
            End Sub)
    End Sub

    <Fact>
    Public Sub AtTheEndTheTrackStartsAgainOnlyWithRepeat()
        Run(Sub()
                Repeat = True
                LoadMusic(Track("short.wav", 1))
                ' After 1.3 s, the one-second track with Repeat has started over near 0.
                Pump(1300)
                Assert.True(DXPlayer.Playing And DXPlayer.CurrentPosition < 0.5)
                Repeat = False
                Pump(1200)
                Assert.False(DXPlayer.Playing)
                ' Without Repeat the track stops at its end, and the position stays at 1 rather
                ' than going back to 0.
                Assert.Equal(1, DXPlayer.CurrentPosition)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheLyricLineAtThePositionIsShownWithBreaksAndScriptRules()
        Run(Sub()
                WriteLines(Path.Combine(Folder, "lrcscript.ini"), "second<to>2nd")
                LoadMusic(Track("sync.wav", 10, "delay:1.00", "1.00;first<BR>line", "3.00;second", "5.00;third"))
                PlayBtn()
                ' delay:1.00 moves each line after it by 1 s, so "first" is due at 2.0 and is
                ' current at 2.5; it is index 1 because the delay: line is index 0.
                DXPlayer.CurrentPosition = 2.5
                Fire(Forms.Form1, "LyricTimer_Tick")
                Assert.Equal(1, Forms.Form1.LyricList.SelectedIndex)
                Assert.Equal("first" & vbCrLf & "line", Forms.Form1.Label1.Text)
                DXPlayer.CurrentPosition = 4.5
                Fire(Forms.Form1, "LyricTimer_Tick")
                Assert.Equal("second", Forms.Form1.Label1.Text)
                LSON = True
                ' Clearing the selection makes the next tick show the current line again, this
                ' time through the script rule.
                Forms.Form1.LyricList.SelectedIndex = -1
                Fire(Forms.Form1, "LyricTimer_Tick")
                Assert.Equal("2nd", Forms.Form1.Label1.Text)
                DXPlayer.CurrentPosition = 1.5
                Fire(Forms.Form1, "LyricTimer_Tick")
                ' At 1.5 s no line is due yet, so nothing is selected.
                Assert.Equal(-1, Forms.Form1.LyricList.SelectedIndex)
                ' A delay: line in the middle moves only the lines after it, at every tick.
                LSON = False
                LoadMusic(Track("middle.wav", 10, "1.00;one", "5.00;two", "delay:2.00", "6.00;three"))
                ' "two" at 5 s has no delay before it, and "three" moves to 6 + 2 = 8 s, so at 7.5
                ' s "two" still shows; "three" appearing at 8.0 after four ticks shows the delay
                ' is not added again at each tick.
                For Each Due As Tuple(Of Double, String) In {Tuple.Create(5.0, "two"), Tuple.Create(5.1, "two"), Tuple.Create(7.5, "two"), Tuple.Create(8.0, "three")}
                    DXPlayer.CurrentPosition = Due.Item1
                    Fire(Forms.Form1, "LyricTimer_Tick")
                    Assert.Equal(Due.Item2, Forms.Form1.Label1.Text)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub EscapeClosesThePlayerAndOOpensTheSettings()
        Run(Sub()
                ' Escape closes the player, and ExpectClosing cancels the close so the test can go
                ' on.
                ExpectClosing(Sub() Fire(Forms.Form1, "Form1_KeyPress", New KeyPressEventArgs(Chr(27))))
                KeyboardAct("o"c)
                Assert.True(Forms.LyricChrCustomize.Visible)
                Forms.LyricChrCustomize.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub TheButtonsShowTheirImagesUnderTheMouse()
        Run(Sub()
                Fire(Forms.Form1, "CmdPlayBtn_MouseEnter")
                Fire(Forms.Form1, "CmdStopBtn_MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                Fire(Forms.Form1, "CmdReBtn_MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                Assert.Equal({New Size(36, 37), New Size(18, 18), New Size(24, 24)},
                             {Forms.Form1.CmdPlayBtn.Image.Size, Forms.Form1.CmdStopBtn.Image.Size, Forms.Form1.CmdReBtn.Image.Size})
                Fire(Forms.Form1, "CmdPlayBtn_MouseLeave")
                Assert.Null(Forms.Form1.CmdPlayBtn.Image)
            End Sub)
    End Sub

    <Fact>
    Public Sub ScriptRulesApplyInOrderOnlyWhenSwitchedOn()
        LyricScriptArrayList.Clear()
        LyricScriptArrayList.AddRange({"a<to>b", "b<to>c"})
        LSON = False
        Assert.Equal("abc", LSReplace("abc"))
        LSON = True
        ' Rules run in list order, so a→b and then b→c turn abc into ccc.
        Assert.Equal("ccc", LSReplace("abc"))
        ' Lines without a rule, and a rule with nothing to find, change nothing.
        LyricScriptArrayList.InsertRange(0, {"", "no rule", "a<b", "<to>x"})
        Assert.Equal("ccc", LSReplace("abc"))
        ' This test runs outside Run, so it switches LSON back itself; Fresh clears the rule list
        ' before the next UI test.
        LSON = False
    End Sub

    <Fact>
    Public Sub TimeAndTextSplitAtTheFirstSemicolon()
        Assert.Equal("12.50", GetLeftSC("12.50;a;b"))
        Assert.Equal("a;b", GetRightSC("12.50;a;b"))
    End Sub

    <Fact>
    Public Sub ListsSurviveASaveAndLoadInShiftJIS()
        Dim File As String = Path.GetTempFileName()
        Dim Lines As New ArrayList From {"歌詞;ＱＵＡＴＡＲＥＬ", ""}
        SavefromArray(File, Lines)
        ' Each item is written in code page 932 and followed by a newline, so the trailing empty
        ' item adds a second newline.
        Assert.Equal(Text.Encoding.GetEncoding(932).GetBytes("歌詞;ＱＵＡＴＡＲＥＬ" & Environment.NewLine & Environment.NewLine), IO.File.ReadAllBytes(File))
        Dim Loaded As New ArrayList From {"old"}
        LoadtoArray(File, Loaded)
        Assert.Equal(Lines, Loaded)
        Assert.Throws(Of FileNotFoundException)(Sub() LoadtoArray(File & ".missing", Loaded))
        ' Loading replaces the list's contents, so "old" was gone; a missing file throws and
        ' leaves the list as it was.
        Assert.Equal(Lines, Loaded)
    End Sub

End Class
