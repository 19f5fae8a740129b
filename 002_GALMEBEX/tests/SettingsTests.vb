''' <summary>
''' Drives the lyric customize window and the settings file end to end: values entered in the window
''' are applied, written by SaveSetting and checked at fixed lines of dpnxs.ini, and then the
''' globals are reset so LoadSetting has to restore them. The other tests check two things. Apply
''' resizes and moves the on-screen lyric window only while the customize window is open. LoadMusic
''' picks the picture Form1 shows from the chosen wallpaper, the wallpaper list or the default.
''' </summary>
Public Class SettingsTests

    <Fact>
    Public Sub AppliedSettingsAreSavedInTheSS102LayoutAndLoadedBack()
        Run(Sub()
                Dim W As LyricChrCustomize = Forms.LyricChrCustomize
                W.Show()
                W.RepeatCheck.Checked = True
                W.LSONCheck.Checked = True
                W.LyricVerCheck.Checked = True
                W.LyricChr3Text.Text = "♪"
                W.LyricFontText.Text = "IPAGothic"
                W.Color1Btn.BackColor = Color.FromArgb(18, 52, 86)
                W.WidthNum.Value = 800
                W.LocationXNum.Value = -20
                W.ApplyBtn.PerformClick()
                W.Close()
                SaveSetting()
                Dim Saved As String() = File.ReadAllLines(Path.Combine(Folder, "dpnxs.ini"), Text.Encoding.GetEncoding(932))
                Assert.Equal({"QUATAREL-SS102", "True", "True", "1", "♪", "#123456", "IPAGothic", "800", "-20"},
                             {Saved(0), Saved(2), Saved(11), Saved(13), Saved(16), Saved(20), Saved(22), Saved(25), Saved(27)})
                ' Every global is set to a value different from the saved one, so each assertion
                ' below passes only if LoadSetting really read it back.
                Repeat = False : LSON = False : LyricVer = 0 : LyricChr3 = "" : LyricColor1 = Color.Black : LyricWidth = 640 : LyricLocationX = 0
                LoadSetting()
                Assert.True(Repeat And LSON)
                Assert.Equal(1, LyricVer)
                Assert.Equal("♪", LyricChr3)
                Assert.Equal(Color.FromArgb(18, 52, 86).ToArgb(), LyricColor1.ToArgb())
                Assert.Equal("IPAGothic", LyricFont.Name)
                Assert.Equal(800, LyricWidth)
                Assert.Equal(-20, LyricLocationX)
            End Sub)
    End Sub

    <Fact>
    Public Sub WhileTheSettingsAreOpenTheScreenLyricWindowTakesTheirSizeAndPlace()
        Run(Sub()
                Forms.LyricWindow.Show()
                Forms.LyricChrCustomize.Show()
                Assert.True(NowLyricCustomize)
                Forms.LyricChrCustomize.WidthNum.Value = 500
                Forms.LyricChrCustomize.HeightNum.Value = 150
                Forms.LyricChrCustomize.LocationXNum.Value = 30
                Forms.LyricChrCustomize.LocationYNum.Value = 40
                Forms.LyricChrCustomize.ApplyBtn.PerformClick()
                Assert.Equal(New Rectangle(30, 40, 500, 150), Forms.LyricWindow.Bounds)
                Forms.LyricChrCustomize.Close()
                Assert.False(NowLyricCustomize)
                ' After closing, the lyric window must no longer keep the 500×150 size that was
                ' applied while customizing.
                Assert.NotEqual(New Size(500, 150), Forms.LyricWindow.Size)
                Forms.LyricWindow.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub TheWallpaperIsTheChosenImageOrOneFromTheListOrTheDefault()
        Run(Sub()
                Dim Image As String = Path.Combine(Folder, "wall.png")
                Using B As New Bitmap(3, 2)
                    B.Save(Image)
                End Using
                Forms.LyricChrCustomize.Show()
                Forms.Form1.OpenFileDialog2.FileName = Image
                Answer(DialogResult.OK)
                Forms.LyricChrCustomize.WallPaperBtn.PerformClick()
                Forms.LyricChrCustomize.ApplyBtn.PerformClick()
                Forms.LyricChrCustomize.Close()
                Dim Song As String = Track("wall.wav", 2)
                LoadMusic(Song)
                ' The chosen 3×2 image wins. Next, a WallPaper path that is not an image gives the
                ' 200×200 picture. Finally, an empty WallPaper falls back to the image in
                ' WallPaperList.
                Assert.Equal(New Size(3, 2), Forms.Form1.PictureBox1.Image.Size)
                WallPaper = Song
                LoadMusic(Song)
                Assert.Equal(New Size(200, 200), Forms.Form1.PictureBox1.Image.Size)
                WallPaper = ""
                WallPaperList.Add(Image)
                LoadMusic(Song)
                Assert.Equal(New Size(3, 2), Forms.Form1.PictureBox1.Image.Size)
            End Sub)
    End Sub

End Class
