''' <summary>
''' The player's start (My.MyApplication's Startup and StartupNextInstance), and the other ways a
''' file reaches it: history, drag and drop, the lyric reload and edit.
''' </summary>
Public Class StartTests

    ''' <summary>
    ''' Builds a settings file in the given layout, with values at the indexes the start test reads
    ''' back. Index 1 is the volume bar height, 2 is Repeat, 12 is the lyric soft text, 20 is the
    ''' first lyric colour and 27 is the lyric X position. Only the SS102 layout gets the two extra
    ''' font lines.
    ''' </summary>
    Private Shared Function Settings(ByVal Layout As String, ByVal Soft As String) As String()
        Dim Lines As New List(Of String) From {Layout, "40", "True", "False", "False", "False", "False", "False", "False", "False", "False", "False",
            Soft, "0", "[ ", " ]", "＜", " - ", " [ ", " ]", "#FF0000", "#FFFFFF", "IPAGothic", "24", "False", "640", "200", "10", "20", ""}
        If Layout = "QUATAREL-SS102" Then Lines.AddRange({"IPAGothic", "IPAGothic"})
        Return Lines.ToArray()
    End Function

    ''' <summary>Runs the program's own Startup handler with this command line.</summary>
    Private Shared Sub Start(ByVal Handler As String, ByVal ParamArray CommandLine As String())
        Dim Args As New ObjectModel.ReadOnlyCollection(Of String)(CommandLine)
        Dim App As New Global.GALMEBEX.My.MyApplication()
        ' Only the name MyApplication_Startup gets StartupEventArgs. Any other name gets
        ' next-instance arguments with bring-to-foreground set to False.
        Dim e As EventArgs = If(Handler = "MyApplication_Startup", New ApplicationServices.StartupEventArgs(Args), New ApplicationServices.StartupNextInstanceEventArgs(Args, False))
        Fire(App, Handler, e)
    End Sub

    <Fact>
    Public Sub TheStartReadsTheSettingsAndOpensTheFileOnItsCommandLine()
        Run(Sub()
                ' The program is expected to read its settings from this folder under the Personal
                ' folder.
                Dim Home As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "DPNX設定保存場所")
                Directory.CreateDirectory(Home)
                WriteLines(Path.Combine(Home, "dpnxs.ini"), Settings("QUATAREL-SS102", "Newest "))
                Dim Song As String = Track("start.wav", 3)
                Start("MyApplication_Startup", Song)
                ' SaveDir is compared with its backslashes turned into slashes.
                Assert.Equal(Home, SaveDir.Replace("\", "/"))
                Assert.Equal({"40", "Newest ", "10"}, {Forms.Form1.OverVolume.Height.ToString(), LyricSoft, LyricLocationX.ToString()})
                Assert.True(Repeat)
                Assert.Equal(Color.Red.ToArgb(), LyricColor1.ToArgb())
                ' The title is the file name without its extension, followed by " - QUATAREL-S1X".
                Assert.Equal("start - QUATAREL-S1X", Forms.Form1.Text)
                Assert.Equal(New Size(200, 200), Forms.Form1.PictureBox1.Image.Size)
                ' An SS101 file is still read, and its soft text replaces the previous one. The
                ' SS999 file below is ignored and leaves "Older " in place.
                WriteLines(Path.Combine(Home, "dpnxs.ini"), Settings("QUATAREL-SS101", "Older "))
                Dim Lrc As String = Path.Combine(Folder, "words.lrc")
                WriteLines(Lrc, "1.00;歌", "2.00;詞")
                ' A .lrc on the command line goes into the lyric maker's list and marks it ready.
                Start("MyApplication_Startup", Lrc)
                Assert.Equal("Older ", LyricSoft)
                Assert.Equal({"1.00;歌", "2.00;詞"}, Items(Forms.Lyric.ListBox1.Items))
                Assert.True(Forms.Lyric.LyricReady.Checked)
                WriteLines(Path.Combine(Home, "dpnxs.ini"), Settings("QUATAREL-SS999", "Unknown "))
                Start("MyApplication_Startup")
                Assert.Equal("Older ", LyricSoft)
            End Sub)
    End Sub

    <Fact>
    Public Sub ANextStartLoadsItsFileJoiningAPathSplitBySpaces()
        Run(Sub()
                Dim Song As String = Track("my song.wav", 3)
                ' The path is split at its space into two arguments, and the handler must join
                ' them back into the full path.
                Start("MyApplication_StartupNextInstance", Song.Split(" "c))
                Assert.Equal(Song, Filename)
                Dim Lrc As String = Path.Combine(Folder, "next words.lrc")
                WriteLines(Lrc, "1.00;next")
                Start("MyApplication_StartupNextInstance", Lrc.Split(" "c))
                Assert.Equal({"1.00;next"}, Items(Forms.Lyric.ListBox1.Items))
            End Sub)
    End Sub

    ''' <summary>Waits for a window of the X display with this exact title (xdotool).</summary>
    Private Shared Sub WaitForWindow(ByVal Title As String)
        WaitUntil(Function()
                      ' The name pattern is anchored with ^ and $, so only a window with exactly
                      ' this title matches. Exit code 0 from xdotool search, meaning a match was
                      ' found, is the condition handed to WaitUntil.
                      Dim Search As Process = Process.Start(New ProcessStartInfo("xdotool", "search --name ""^" & Title & "$""") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                      Search.WaitForExit()
                      Return Search.ExitCode = 0
                  End Function, Title)
    End Sub

    <Fact>
    Public Sub ASecondStartOfTheProgramHandsItsFileToTheRunningOne()
        Run(Sub()
                Dim Song As String = Track("second start.wav", 3)
                ' The real program runs under mono with HOME pointed at the test folder, so the
                ' Personal folder it resolves lies inside that folder.
                Dim Player As New ProcessStartInfo("mono", GetAppPath() & "/GALMEBEX.exe") With {.UseShellExecute = False}
                Player.EnvironmentVariables("HOME") = Folder
                Using First As Process = Process.Start(Player)
                    Try
                        WaitForWindow("QUATAREL-S1X")
                        ' The same start info is reused with the song appended. This second
                        ' process must exit within 30 seconds, and the first window's title must
                        ' change to the song.
                        Player.Arguments &= " " & Song
                        Assert.True(Process.Start(Player).WaitForExit(30000))
                        WaitForWindow("second start - QUATAREL-S1X")
                        Assert.False(First.HasExited)
                    Finally
                        ' The first instance is killed in Finally so it never outlives a failed
                        ' assertion.
                        First.Kill()
                    End Try
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingAnEarlierFileInTheHistoryLoadsIt()
        Run(Sub()
                Dim First As String = Track("first.wav", 3)
                LoadMusic(First)
                LoadMusic(Track("second.wav", 3))
                Dim History As ToolStripComboBox = Forms.Form1.ToolStripComboBox2
                Dim Count As Integer = History.Items.Count
                ' Choosing the entry already at the top must not add a history item. Choosing
                ' index 1 loads the earlier file and moves it to the top.
                History.SelectedIndex = 0
                Assert.Equal(Count, History.Items.Count)
                History.SelectedIndex = 1
                Assert.Equal(First, Filename)
                Assert.Equal(First, History.Items(0))
            End Sub)
    End Sub

    <Fact>
    Public Sub ADroppedFileIsLoaded()
        Run(Sub()
                Dim Song As String = Track("dropped.wav", 3)
                ' Two files are dropped. DragEnter must accept them with Copy, and DragDrop must
                ' load the first one.
                Dim e As DragEventArgs = Drop(Song, Track("other.wav", 3))
                Fire(Forms.Form1, "Form1_DragEnter", e)
                Assert.Equal(DragDropEffects.Copy, e.Effect)
                Fire(Forms.Form1, "Form1_DragDrop", e)
                Assert.Equal(Song, Filename)
            End Sub)
    End Sub

    <Fact>
    Public Sub ThePlayingTracksLyricsAreReloadedAndHandedToTheStringTool()
        Run(Sub()
                Dim Song As String = Track("reload.wav", 3, "1.00;old")
                LoadMusic(Song)
                ' The lyric file beside the track is rewritten after loading, so the reload menu
                ' item must read the two new lines.
                WriteLines(Path.ChangeExtension(Song, "lrc"), "1.00;new", "2.00;more")
                Forms.Form1.再生曲の歌詞をリロードToolStripMenuItem.PerformClick()
                Assert.Equal({"1.00;new", "2.00;more"}, Items(Forms.Form1.LyricList.Items))
                Forms.StringTool.Show()
                ' The string tool is set to tab 2, so the check below proves the edit menu item
                ' switches it to tab 0 with the lyrics joined by CRLF.
                Forms.StringTool.TabControl1.SelectedIndex = 2
                Forms.Form1.再生曲の歌詞を直接編集ToolStripMenuItem.PerformClick()
                Assert.Equal("1.00;new" & vbCrLf & "2.00;more", Forms.StringTool.Notepad.Text)
                Assert.Equal(0, Forms.StringTool.TabControl1.SelectedIndex)
                Forms.StringTool.Close()
            End Sub)
    End Sub

End Class
