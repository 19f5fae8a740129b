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
                LoadMusic(Path.Combine(Folder, "missing.wav"))
                Assert.Equal("song - QUATAREL-S1X", Forms.Form1.Text)
                Assert.Equal(Song, Filename)
            End Sub)
    End Sub

End Class
