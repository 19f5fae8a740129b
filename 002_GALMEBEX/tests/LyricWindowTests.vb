''' <summary>
''' Checks the on-screen lyric window. The / key shows it at the stored place, and its text follows
''' Form1's selected lyric line, with ♪ before each broken line. The window grows with longer text,
''' a drag moves it, and its menu stores the place, drives playback and is followed by a
''' double-click that hides the window. ShowsTheLyric compares a screen capture with what the
''' window's Paint handler draws into a bitmap, so the window must be shown and uncovered. A last
''' test checks that the folder menu item launches nothing until a track is loaded.
''' </summary>
Public Class LyricWindowTests

    ''' <summary>
    ''' Whether the window's area on the screen, once the pending paints have run, shows its lyric:
    ''' every pixel of the fill that its Paint handler draws is in the fill colour there.
    ''' </summary>
    Private Shared Function ShowsTheLyric(ByVal W As LyricWindow) As Boolean
        Pump(300)
        Dim Filled As Integer = 0
        ' Shown holds what is on screen now, and Drawn holds what the Paint handler draws for the
        ' client area.
        Using Shown As New Bitmap(W.Width, W.Height), Drawn As New Bitmap(W.Width, W.Height)
            Using G As Graphics = Graphics.FromImage(Shown)
                G.CopyFromScreen(W.Location, Point.Empty, W.Size)
            End Using
            Using G As Graphics = Graphics.FromImage(Drawn)
                Fire(W, "LyricWindow_Paint", New PaintEventArgs(G, W.ClientRectangle))
            End Using
            For X As Integer = 0 To W.Width - 1
                For Y As Integer = 0 To W.Height - 1
                    ' Only pixels drawn in LyricColor2 are compared; any one of them missing on
                    ' screen fails at once, and Filled > 0 makes a window that draws no fill fail
                    ' too.
                    If Drawn.GetPixel(X, Y).ToArgb() <> LyricColor2.ToArgb() Then Continue For
                    If Shown.GetPixel(X, Y).ToArgb() <> LyricColor2.ToArgb() Then Return False
                    Filled += 1
                Next
            Next
        End Using
        Return Filled > 0
    End Function

    <Fact>
    Public Sub TheScreenLyricWindowShowsFollowsAndMovesItsLyric()
        Run(Sub()
                LyricLocationX = 100
                LyricLocationY = 50
                LoadMusic(Track("screen.wav", 10, "1.00;a", "2.00;a longer line<BR>b"))
                KeyboardAct("/"c)
                Dim W As LyricWindow = Forms.LyricWindow
                Assert.True(W.Visible And ShowLyricWin)
                Assert.Equal(New Point(100, 50), W.Location)
                Assert.Equal("♪screen", W.Label5.Text)
                Assert.True(ShowsTheLyric(W))
                Forms.Form1.LyricList.SelectedIndex = 0
                Assert.Equal("♪a", W.Label5.Text)
                Assert.True(ShowsTheLyric(W))
                Dim OneLine As Size = W.Size
                Forms.Form1.LyricList.SelectedIndex = 1
                Assert.Equal("♪a longer line" & vbCrLf & "♪b", W.Label5.Text)
                Assert.True(ShowsTheLyric(W))
                Assert.True(W.Width > OneLine.Width And W.Height > OneLine.Height)
                Fire(W, "LyricWindow_MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
                Fire(W, "LyricWindow_MouseMove", New MouseEventArgs(MouseButtons.Left, 0, 30, 25, 0))
                ' The drag from (10, 10) to (30, 25) moves the window by (20, 15), from (100, 50)
                ' to (120, 65).
                Assert.Equal(New Point(120, 65), W.Location)
                W.現在位置を記憶ToolStripMenuItem.PerformClick()
                Assert.Equal({120, 65}, {LyricLocationX, LyricLocationY})
                NowLyricCustomize = True
                Forms.Form1.LyricList.SelectedIndex = 0
                ' This is checked while the flag is set but asserted only after the flag is
                ' cleared, so a failure does not leave the window in customize mode for later
                ' tests.
                Dim Custom As Boolean = ShowsTheLyric(W) And W.Size = New Size(LyricWidth, LyricHeight)
                NowLyricCustomize = False
                Assert.True(Custom)
                W.再生一時停止ToolStripMenuItem.PerformClick()
                Assert.False(DXPlayer.Playing)
                W.再生一時停止ToolStripMenuItem.PerformClick()
                Assert.True(DXPlayer.Playing)
                W.停止ToolStripMenuItem.PerformClick()
                Assert.False(DXPlayer.Playing)
                DXPlayer.CurrentPosition = 5
                W.前の曲へToolStripMenuItem.PerformClick()
                Assert.Equal(0, DXPlayer.CurrentPosition)
                Fire(W, "LyricWindow_DoubleClick")
                Assert.False(W.Visible Or ShowLyricWin)
            End Sub)
    End Sub

    <Fact>
    Public Sub ThePlayingTracksFolderOpensOnlyWithATrackLoaded()
        Run(Sub()
                Filename = ""
                ' With Filename empty this click launches nothing, so the log ends with only one
                ' line.
                Forms.Form1.再生曲のフォルダを開くToolStripMenuItem.PerformClick()
                LoadMusic(Track("folder.wav", 2))
                Forms.Form1.再生曲のフォルダを開くToolStripMenuItem.PerformClick()
                WaitUntil(Function() StubLog().Length > 0, "explorer.exe")
                Pump(300)
                Assert.Equal({"explorer.exe " & Folder}, StubLog())
            End Sub)
    End Sub

End Class
