''' <summary>
''' The jobs that reach the Windows programs and DLLs, here their stand-ins in stubs/, which record
''' what they receive in the test's stand-in log.
''' </summary>
Public Class CompanionTests

    ''' <summary>
    ''' The message for a cleared status starts like a track's message, but it has 0 where a playing
    ''' track has 1, and every text field is empty.
    ''' </summary>
    Private Const Cleared As String = "WM_COPYDATA 1351 \0Music\00\0\0\0\0\0"

    ''' <summary>
    ''' Calls the FormClosing handler itself rather than Close, so Form1_FormClosed never runs and
    ''' one test can close the player several times.
    ''' </summary>
    Private Shared Sub CloseThePlayer()
        Fire(Forms.Form1, "Form1_FormClosing", New FormClosingEventArgs(CloseReason.UserClosing, False))
    End Sub

    <Fact>
    Public Sub ClosingClearsTheStatusSavesTheSettingsAndTellsT7X()
        Run(Sub()
                PlaceT7X()
                T7XBoot = True
                CloseThePlayer()
                ' Closing writes dpnxs.ini into SaveDir, which Fresh points at this test's folder.
                Assert.Equal("QUATAREL-SS102", File.ReadLines(Path.Combine(Folder, "dpnxs.ini")).First())
                WaitUntil(Function() StubLog().Contains("QUATAREL-T7X.exe play"), "play")
                ' The cleared status is the first line logged, ahead of the T7X launch.
                Assert.Equal(Cleared, StubLog().First())
                T7XBoot = False
                CloseThePlayer()
                WaitUntil(Function() StubLog().Contains("QUATAREL-T7X.exe notbootplay"), "notbootplay")
                T7XSend = True
                CloseThePlayer()
                ' With T7XSend on as well, closing launches nothing more: after half a second
                ' there are still two T7X lines.
                Pump(500)
                Assert.Equal(2, StubLog().Count(Function(l) l.StartsWith("QUATAREL-T7X.exe")))
                ' The exit menu item closes the player the same way.
                File.Delete(Path.Combine(Folder, "dpnxs.ini"))
                ' The menu item really closes the form, so ExpectClosing must cancel the close
                ' before Form1_FormClosed ends the process; the deleted ini shows that the save
                ' happens again.
                ExpectClosing(Sub() Forms.Form1.終了QToolStripMenuItem.PerformClick())
                Assert.True(File.Exists(Path.Combine(Folder, "dpnxs.ini")))
            End Sub)
    End Sub

    <Fact>
    Public Sub ATrackStartShowsItsNameInTheMessenger()
        Run(Sub()
                WLMShow = True
                LoadMusic(Track("status.wav", 5))
                ' The caption part is LyricSoft, then the file name without its extension between
                ' LyricChr and LyricChr2, as Fresh sets them.
                WaitUntil(Function() StubLog().Contains("WM_COPYDATA 1351 QUATAREL-T7X\0Music\01\0{0}\0QUATAREL-S1X [ status ]\0\0\0"), "S1X")
                ' LyricVer 1 changes only the program name in the next track's status.
                LyricVer = 1
                LoadMusic(Track("version.wav", 5))
                WaitUntil(Function() StubLog().Contains("WM_COPYDATA 1351 QUATAREL-T7X\0Music\01\0{0}\0QUATAREL-S160 [ version ]\0\0\0"), "S160")
                StopBtn()
                DXPlayer.CurrentPosition = 0
                ' Starting again from position 0 after a stop sends the cleared status instead of
                ' the track's.
                DXPStart(Nothing, EventArgs.Empty)
                Assert.Equal(Cleared, StubLog().Last())
            End Sub)
    End Sub

    <Fact>
    Public Sub EachLyricLineIsSentWithTheTimeAndTheTrack()
        Run(Sub()
                WLMShow = True
                ShowLyric = True
                LoadMusic(Track("lyric.wav", 80, "65.00;ラララ"))
                PlayBtn()
                DXPlayer.CurrentPosition = 66
                Fire(Forms.Form1, "LyricTimer_Tick")
                Assert.Equal("WM_COPYDATA 1351 QUATAREL-T7X\0Music\01\0{0} - {1}\0QUATAREL-S1X ∩(　´Α｀)＜ラララ\01:05 [ lyric ]\0\0", StubLog().Last())
            End Sub)
    End Sub

    <Fact>
    Public Sub T7XHearsOfEachNewTrackAndOfEachEndWithRankLink()
        Run(Sub()
                PlaceT7X()
                RankLink = True
                ' A one-second track ends well within WaitUntil's ten seconds, so both its stop
                ' and the add with its full path can be awaited.
                Dim Song As String = Track("rank.wav", 1)
                LoadMusic(Song)
                WaitUntil(Function() StubLog().Contains("QUATAREL-T7X.exe stop"), "stop")
                WaitUntil(Function() StubLog().Contains("QUATAREL-T7X.exe -nosplash add " & Song), "add")
            End Sub)
    End Sub

    <Fact>
    Public Sub TheHelpMenuOpensTheManualTheReadmeTheFolderAndTheHomePage()
        Run(Sub()
                Forms.Form1.取扱説明書の表示ToolStripMenuItem.PerformClick()
                Forms.Form1.Readmetxtの表示ToolStripMenuItem.PerformClick()
                Forms.Form1.DPNXのあるフォルダを開くToolStripMenuItem.PerformClick()
                Fire(Forms.Form1, "LinkLabel1_LinkClicked", New LinkLabelLinkClickedEventArgs(Nothing))
                ' The four programs start without being awaited, so the test waits for four log
                ' lines and then checks them in any order.
                WaitUntil(Function() StubLog().Length = 4, "four programs")
                Assert.Contains("Explorer.exe http://player-home.example/quatarel/readme/", StubLog())
                Dim Readme As String = Path.Combine(GetAppPath(), "readme.txt")
                Assert.Contains("notepad.exe " & Readme, StubLog())
                ' readme.txt must exist beside the exe, not only be named on the command line.
                Assert.True(File.Exists(Readme), Readme)
                Assert.Contains("explorer.exe " & GetAppPath(), StubLog())
                Assert.Contains("Explorer.exe http://player-home.example/quatarel/", StubLog())
            End Sub)
    End Sub

    ''' <summary>
    ''' Writes an MP3 of four silent frames with an ID3v1 tag after them and, when V2 is given, an
    ''' ID3v2.3 tag before them; each tag is {title, artist}.
    ''' </summary>
    Private Shared Function Mp3(ByVal Name As String, ByVal V1 As String(), Optional ByVal V2 As String() = Nothing) As String
        Dim FullName As String = Path.Combine(Folder, Name)
        Using W As New BinaryWriter(File.Create(FullName))
            If V2 IsNot Nothing Then
                Dim Frames As New List(Of Byte)
                For i As Integer = 0 To 1
                    ' Each v2 value is UTF-16 with its byte order mark, which matches the encoding
                    ' byte 1 that ends the frame header.
                    Dim Value As Byte() = Text.Encoding.Unicode.GetPreamble().Concat(Text.Encoding.Unicode.GetBytes(V2(i))).ToArray()
                    Frames.AddRange(Text.Encoding.ASCII.GetBytes({"TIT2", "TPE1"}(i)))
                    ' Of the four size bytes only the last is set, and it counts the encoding byte
                    ' plus the value: 海の歌 gives 2 + 6 + 1 = 9, and a value over 254 bytes
                    ' overflows CByte.
                    Frames.AddRange(New Byte() {0, 0, 0, CByte(Value.Length + 1), 0, 0, 1})
                    Frames.AddRange(Value)
                Next
                ' The tag size also uses only its last byte, and ID3v2 size bytes carry 7 bits
                ' each, so the frames must total under 128 bytes; here they total 19 + 33 = 52.
                W.Write(Text.Encoding.ASCII.GetBytes("ID3")) : W.Write(New Byte() {3, 0, 0, 0, 0, 0, CByte(Frames.Count)})
                W.Write(Frames.ToArray())
            End If
            For i As Integer = 1 To 4
                ' Each frame is a four-byte header and 413 zero bytes, since New Byte(412) has 413
                ' elements: 417 bytes in all.
                W.Write(New Byte() {&HFF, &HFB, &H90, 0}) : W.Write(New Byte(412) {})
            Next
            ' The v1 tag is 128 bytes: TAG, 30 for the title and 95 for the fields after it,
            ' artist first; PadRight never cuts, so a longer title would shift the artist.
            W.Write(Text.Encoding.ASCII.GetBytes("TAG" & V1(0).PadRight(30, Chr(0)) & V1(1).PadRight(95, Chr(0))))
        End Using
        Return FullName
    End Function

    <Fact>
    Public Sub TagsShowInTheLabelAndWithID3InTheCaptionElseTheFileName()
        Run(Sub()
                Dim Tagged As String = Mp3("tagged.mp3", {"V1 Title", "V1 Artist"}, {"海の歌", "Sea Singer"})
                LoadMusic(Tagged)
                ' Even without ID3, the label shows the v2 tags, taken over the v1 ones.
                Assert.Equal("Filename:tagged" & vbCrLf & "Title:海の歌" & vbCrLf & "Artist:Sea Singer", Forms.Form1.Label1.Text)
                Assert.Equal("tagged", ShowFileProperty)
                ID3 = True
                LoadMusic(Tagged)
                Assert.Equal("海の歌 - Sea Singer - QUATAREL-S1X", Forms.Form1.Text)
                LoadMusic(Mp3("v1.mp3", {"V1 Title", "V1 Artist"}))
                ' A file with only a v1 tag takes its title and artist from that tag.
                Assert.Equal("V1 Title - V1 Artist", ShowFileProperty)
                ' A file that fails to load has no tags, not those of the file before it.
                Assert.Equal({"", ""}, {getTagTitle(Path.Combine(Folder, "missing.mp3")), getTagArtist(Path.Combine(Folder, "missing.mp3"))})
                LoadMusic(Track("untagged.wav", 2))
                Assert.Equal("untagged - QUATAREL-S1X", Forms.Form1.Text)
                Assert.Equal("Filename:untagged" & vbCrLf & "Title:" & vbCrLf & "Artist:", Forms.Form1.Label1.Text)
            End Sub)
    End Sub

End Class
