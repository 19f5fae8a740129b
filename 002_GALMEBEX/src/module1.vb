' Holds the player's shared state and the routines that load a track, its lyrics and its settings.
' LoadMusic sets Filename, calls DXPlay to open the audio, then reads a same-named .lrc file into
' the lyric lists and picks a wallpaper. The DXPlayer events then relaunch, repeat or announce the
' track. Settings travel as one value per line through LoadtoArray and SavefromArray, and
' LoadSetting and SaveSetting must agree on the line order. Option Compare Text makes string
' comparisons with = and <> case-insensitive, so "spfont:" also turns on SPFontMode and the
' version tags match in any case.
Option Compare Text
Imports Microsoft.DirectX.AudioVideoPlayback
Module Module1
    ''' <summary>
    ''' WithEvents lets DXPEnd and DXPStart attach to Ending and Starting with Handles. The object
    ''' is created once in DXPlay and reused for every later track.
    ''' </summary>
    Public WithEvents DXPlayer As Audio

    ''' <summary>
    ''' Joined as text into the status message when LyricVer is 1.
    ''' </summary>
    Public VersionNum As Double = 160
   Public myAssembly As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()

    ''' <summary>
    ''' True until DXPlay creates the player. After that, DXPlay reopens the same Audio object
    ''' instead of making a new one.
    ''' </summary>
    Public FirstLoad As Boolean = True

    ''' <summary>
    ''' LoadMusic picks one entry at random when WallPaper is empty.
    ''' </summary>
    Public WallPaperList As New ArrayList()
    ''' <summary>
    ''' Replacement rules in "from&lt;xx&gt;to" form, read from lrcscript.ini each time LoadMusic
    ''' finds lyrics, and applied by LSReplace.
    ''' </summary>
    Public LyricScriptArrayList As New ArrayList()

    ''' <summary>
    ''' Raw lines of dpnxs.ini as read by LoadSetting. Values are converted by position.
    ''' </summary>
    Public DPNXSINI As New ArrayList

    ''' <summary>
    ''' Rebuilt from scratch by each SaveSetting call, in the same order LoadSetting reads.
    ''' </summary>
    Public SAVEINI As New ArrayList
    Public TimerCache As Integer
    Public TimerShutDown As Boolean = False
    Public TimerON As Boolean = False
    Public ShutDownTime As Integer
    Public ID3 As Boolean = False
    Public LSON As Boolean = False
    Public WLMShow As Boolean = False
    Public ShowLyric As Boolean = False
    Public StopShow As Boolean = False
    Public Repeat As Boolean = False
    Public RankLink As Boolean = False
    Public T7XBoot As Boolean = False
    Public T7XSend As Boolean = False
    Public WallPaper As String = ""

    Public NowFilename As String = ""
    Public Filename As String = ""

    Public TimeMODE As Boolean = False
    Public BCMode As Boolean = False
    Public Temp1Ext As String = ""
    Public Temp2Ext As String = ""
    Public Temp3Ext As String = ""
    Public SaveVer As String = ""
    Public LoadVolume As Integer
    ''' <summary>
    ''' Folder that holds dpnxs.ini and lrcscript.ini.
    ''' </summary>
    Public SaveDir As String
    Public ShowLyricWin As Boolean = False
    ''' <summary>
    ''' Display title built by DXPlay, either "title - artist" or the bare file name.
    ''' </summary>
    Public ShowFileProperty As String = ""
    ''' <summary>
    ''' Reset to 0 whenever lyrics are loaded or reloaded.
    ''' </summary>
    Public LyricDelay As Double = 0
    ''' <summary>
    ''' LyricChr and LyricChr2 wrap the title in status messages sent from DXPStart. All six are
    ''' saved and loaded at indices 14 to 19.
    ''' </summary>
    Public LyricChr As String = "[ "
    Public LyricChr2 As String = " ]"
    Public LyricChr3 As String = "∩(　´Α｀)＜"
    Public LyricChr4 As String = " - "
    Public LyricChr5 As String = " [ "
    Public LyricChr6 As String = " ]"
    Public LyricSoft As String = "QUATAREL-S1X "
    Public LyricVer As Integer = 0
    Public LyricColor1 As Color = Color.Black
    Public LyricColor2 As Color = Color.White
    ''' <summary>
    ''' Saved by family name at index 22. LyricAAFont and LyricSPFont follow at 30 and 31, and only
    ''' format QUATAREL-SS102 stores those two.
    ''' </summary>
    Public LyricFont As New FontFamily("ＭＳ Ｐゴシック")
    Public LyricAAFont As New FontFamily("ＭＳ Ｐゴシック")
    Public LyricSPFont As New FontFamily("ＭＳ ゴシック")
    Public LyricFontSize As Integer = 36
    Public LyricAlignFar As Boolean = False
    ''' <summary>
    ''' Size and position are saved at indices 25 to 28.
    ''' </summary>
    Public LyricWidth As Integer = 640
    Public LyricHeight As Integer = 200
    Public LyricLocationX As Integer = 0
    Public LyricLocationY As Integer = 0
    Public NowLyricCustomize As Boolean = False
    Public AIAA As Boolean = False
    Public SPFontMode As Boolean = False
    Public nowPreView As Boolean = False
    Public SKN5PreView As Boolean = False

    Public STCFilename, STCTitle, STCArtist, SKN3Re1, SKN3Re2, SKN3Play1, SKN3Play2, SKN3Stop1, SKN3Stop2, SKN3Ff1, SKN3Ff2, SKN3Next1, SKN3Next2 As String
    Public SKN4UNITDFLTCLR As Color
    Public SKN4UNITDFLTIMG As Image
    Public Function GetAppPath() As String
        GetAppPath = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
    End Function

    Public Function GetFileName(ByVal FullPath As String) As String
        GetFileName = System.IO.Path.GetFileNameWithoutExtension(FullPath)
    End Function

    ''' <summary>
    ''' Does nothing if the file is missing. Otherwise it plays the track, loads lyrics from a file
    ''' with the same name ending in "lrc", updates titles and timers, then sets the background
    ''' picture.
    ''' </summary>
    Public Sub LoadMusic(ByVal FN As String)
        If System.IO.File.Exists(FN) = False Then
            Exit Sub
        End If

        ' When T7XSend is False and the companion executable sits next to the program, it is
        ' started with "stop". Any launch error is ignored.
        If T7XSend = False AndAlso System.IO.File.Exists(GetAppPath() & "\QUATAREL-T7X.exe") = True Then
            Try
                System.Diagnostics.Process.Start(GetAppPath() & "\QUATAREL-T7X.exe", "stop")
            Catch ex As Exception
            End Try
        End If

        ' Both flags are only ever set to True by the lyric scan below, so they are cleared here
        ' for each new track.
        AIAA = False
        SPFontMode = False

        ' Must come before DXPlay, which opens Filename rather than its own parameter.
        Filename = FN
        DXPlay(FN)
        ' The lyric timer stays off for a track with no lyric file. It is switched back on only
        ' after a lyric file has been read.
        Form1.LyricTimer.Enabled = False
        ' The last three characters are swapped for "lrc", so "C:\m\song.mp3" looks for
        ' "C:\m\song.lrc".
        If System.IO.File.Exists(FN.Substring(0, FN.Length - 3) & "lrc") = True Then
            Dim LSX As String
            Form1.LyricList.Items.Clear()
            ' NowFilename equals FN here, because DXPlay has just set it. The text is decoded as
            ' code page 932.
            Dim LyricLoader As New System.IO.StreamReader(NowFilename.Substring(0, NowFilename.Length - 3) & "lrc", System.Text.Encoding.GetEncoding(932))
            Do While LyricLoader.Peek() > -1
                LSX = LyricLoader.ReadLine()
                Form1.LyricList.Items.Add(LSX)

                ' A "<BR>" line sets AIAA when it has at least three "<" characters. "a<BR>b<BR>c"
                ' gives 3 pieces and does not set it, while "a<BR>b<BR>c<BR>d" gives 4 pieces and
                ' does.
                If LSX.Contains("<BR>") = True Then
                    Dim brsp As String() = LSX.Split("<")
                    If brsp.Length > 3 Then
                        AIAA = True
                    End If
                End If
                If LSX = "SPFont:" Then SPFontMode = True
            Loop

            LyricLoader.Close()

            ' If the script file cannot be read, the error is ignored. LoadtoArray opens the file
            ' before clearing, so the previous rules stay in place.
            Try
                LoadtoArray(SaveDir & "\lrcscript.ini", LyricScriptArrayList)
            Catch ex As Exception
            End Try

            Form1.LyricTimer.Enabled = True

            LyricDelay = 0
            Lyric.ListBox1.Items.Clear()
            ' The lyric window gets its own copy of the same lines.
            Lyric.ListBox1.Items.AddRange(Form1.LyricList.Items)
            Lyric.LyricReady.Checked = True

        End If

        If ShowLyricWin = True Then
            LyricWindow.Label5.Text = "♪" & ShowFileProperty
        End If

        Form1.Text = ShowFileProperty & " - QUATAREL-S1X"

        Form1.Timer1.Enabled = True

        Lyric.MusicReady.Checked = True

        Try

            ' A fixed wallpaper path wins over the random list, and Exit Sub skips the list
            ' entirely. Either way the previous picture is disposed first.
            If WallPaper <> "" Then
                If Form1.PictureBox1.Image IsNot Nothing Then Form1.PictureBox1.Image.Dispose()
                Form1.PictureBox1.Image = New System.Drawing.Bitmap(WallPaper)
                Exit Sub
            End If

            If WallPaperList.Count >= 1 Then
                If Form1.PictureBox1.Image IsNot Nothing Then
                    Form1.PictureBox1.Image.Dispose()
                    Form1.PictureBox1.Image = Nothing
                End If
                ' Int(Count * Rnd()) yields an index from 0 to Count-1. With 3 entries and Rnd
                ' 0.7, Int(2.1) picks entry 2.
                Form1.PictureBox1.Image = New System.Drawing.Bitmap(WallPaperList(Int(WallPaperList.Count * Rnd())).ToString())
            End If

        Catch ex As Exception
            ' Any failure to load a wallpaper, whether a bad path or a bad image, falls back to
            ' the picture embedded in the assembly.
            Form1.PictureBox1.Image = New System.Drawing.Bitmap(myAssembly.GetManifestResourceStream("GALMEBEX.s1xdefault.png"))
        End Try

    End Sub

    ''' <summary>
    ''' Same lyric parsing as LoadMusic, but without stopping the companion, touching audio or
    ''' reloading script rules. It also leaves AIAA and SPFontMode as they were before.
    ''' </summary>
    Public Sub LyricReLoad(ByVal FN As String)
        Form1.LyricTimer.Enabled = False
        If System.IO.File.Exists(FN.Substring(0, FN.Length - 3) & "lrc") = True Then
            Dim LSX As String
            Form1.LyricList.Items.Clear()
            Dim LyricLoader As New System.IO.StreamReader(FN.Substring(0, FN.Length - 3) & "lrc", System.Text.Encoding.GetEncoding(932))
            Do While LyricLoader.Peek() > -1
                LSX = LyricLoader.ReadLine()
                Form1.LyricList.Items.Add(LSX)

                If LSX.Contains("<BR>") = True Then
                    Dim brsp As String() = LSX.Split("<")
                    If brsp.Length > 3 Then
                        AIAA = True
                    End If
                End If
                If LSX = "SPFont:" Then SPFontMode = True

            Loop
            LyricLoader.Close()

            Form1.LyricTimer.Enabled = True

            LyricDelay = 0
            Lyric.ListBox1.Items.Clear()
            Lyric.ListBox1.Items.AddRange(Form1.LyricList.Items)
            Lyric.LyricReady.Checked = True
        End If
    End Sub

    Public Sub MSNSendmes(ByVal Str As String)
        WLMSender.WLMSend(Str)
    End Sub

    ''' <summary>
    ''' Called from LoadMusic after Filename is set. Builds the display title and the label text,
    ''' and records the file at the top of the recent list.
    ''' </summary>
    Public Sub DXPlay(ByVal FN As String)

        If FirstLoad = True Then
            DXPlayer = New Audio(Filename, True)
            ' The volume bar height runs from 0 to 100 and is scaled by -30, so height 10 gives
            ' -300 and height 0 gives full volume.
            DXPlayer.Volume = Form1.OverVolume.Height * -30
            FirstLoad = False
        Else
            DXPlayer.Open(Filename, True)
            DXPlayer.Volume = Form1.OverVolume.Height * -30
        End If

        NowFilename = FN

        If ID3 = True Then
            ShowFileProperty = TagRW.getTagTitle(Filename) & " - " & TagRW.getTagArtist(Filename)
            ' Empty title and artist tags leave just " - ". In that case the name without its last
            ' four characters is used, so "song.mp3" becomes "song".
            If ShowFileProperty = " - " Then
                ShowFileProperty = Dir(Filename).Substring(0, Dir(Filename).Length - 4)
            End If
        Else
            ShowFileProperty = Dir(Filename).Substring(0, Dir(Filename).Length - 4)
        End If
        Form1.Label1.Text = "Filename:" & GetFileName(Filename) & vbCrLf & "Title:" & TagRW.getTagTitle(Filename) & vbCrLf & "Artist:" & TagRW.getTagArtist(Filename)

        ' Newest first. A file played twice is inserted twice.
        Form1.ToolStripComboBox2.Items.Insert(0, Filename)

    End Sub

    ''' <summary>
    ''' Runs when playback reaches the end. With RankLink on and the companion present, it launches
    ''' the companion with the file path in quotes, so paths with spaces survive as one argument.
    ''' </summary>
    Public Sub DXPEnd(ByVal sender As Object, ByVal e As EventArgs) Handles DXPlayer.Ending
        If RankLink = True Then
            If System.IO.File.Exists(GetAppPath() & "\QUATAREL-T7X.exe") = True Then
                Try
                    System.Diagnostics.Process.Start(GetAppPath() & "\QUATAREL-T7X.exe", "-nosplash add """ & Filename & """")
                Catch ex As Exception
                End Try
            End If

        End If

        ' The track restarts from the beginning only when Repeat is True. When Repeat is False,
        ' playback just ends.
        If Repeat = True Then
            DXPlayer.CurrentPosition = 0
            DXPlayer.Play()
        End If

    End Sub

    ''' <summary>
    ''' Starting is handled for both states. While playing, it closes VideoWin once if BCMode is set
    ''' and announces the title. When not playing, it sends an empty message unless StopShow is set.
    ''' </summary>
    Public Sub DXPStart(ByVal sender As Object, ByVal e As EventArgs) Handles DXPlayer.Starting
        If DXPlayer.Playing = True Then
            If BCMode = True Then
                BCMode = False
                Try
                    VideoWin.Close()
                Catch ex As Exception
                End Try
            End If

            If WLMShow = True Then
                If LyricVer = 1 Then
                    ' VersionNum is joined as text, so with the defaults this sends "QUATAREL-S160
                    ' [ title ]".
                    MSNSendmes("QUATAREL-S" & VersionNum & " " & LyricChr & ShowFileProperty & LyricChr2)
                Else
                    MSNSendmes(LyricSoft & LyricChr & ShowFileProperty & LyricChr2)
                End If
            End If
        Else
            If WLMShow = True And StopShow = False Then
                MSNSendmes("")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Replaces the list's contents with the file's lines, decoded as code page 932. The reader is
    ''' created before Clear, so a missing file throws and the list keeps its old lines.
    ''' </summary>
    Public Sub LoadtoArray(ByVal Filename As String, ByRef Array As ArrayList)
        Dim Line As String
        Dim Reader As New System.IO.StreamReader(Filename, System.Text.Encoding.GetEncoding(932))
        Array.Clear()

        Do While Reader.Peek() > -1
            Line = Reader.ReadLine()
            Array.Add(Line)
        Loop

        Reader.Close()
    End Sub

    ''' <summary>
    ''' Overwrites the file and writes each item's ToString on its own line. Booleans become "True"
    ''' or "False", which LoadSetting converts back.
    ''' </summary>
    Public Sub SavefromArray(ByVal Filename As String, ByRef Array As ArrayList)
        Dim Writer As New System.IO.StreamWriter(Filename, False, System.Text.Encoding.GetEncoding(932))
        Dim I As Integer

        For I = 0 To Array.Count - 1
            Writer.WriteLine(Array(I).ToString)
        Next

        Writer.Close()
    End Sub

    ''' <summary>
    ''' Toggles between pause and play. Does nothing until a file has been loaded, and errors from
    ''' the player are swallowed.
    ''' </summary>
    Public Sub PlayBtn()
        If Filename = "" Then Exit Sub

        Try
            If DXPlayer.Playing = True Then
                DXPlayer.Pause()
            Else
                DXPlayer.Play()
            End If
        Catch ex As Exception
        End Try

    End Sub

    Public Sub StopBtn()
        If Filename = "" Then Exit Sub

        Try
            DXPlayer.Stop()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' No Filename check here. If no player exists yet, the Try absorbs the error.
    ''' </summary>
    Public Sub ReBtn()
        Try
            DXPlayer.CurrentPosition = 0
        Catch ex As Exception
        End Try
    End Sub

    Public Sub KeyboardAct(ByVal e As Char)
        Select Case e
            Case "5"c : Call PlayBtn()

            Case "2"c : Call StopBtn()

            Case "4"c : Call ReBtn()

            ' Height is the inverse of loudness, so "-" raises it, up to 100, and "+" lowers it,
            ' down to 0. Each key press changes the volume by one step of -30.
            Case "-"c
                If Form1.OverVolume.Height = 100 Then
                Else
                    Form1.OverVolume.Height = Form1.OverVolume.Height + 1
                End If

            Case "+"c
                If Form1.OverVolume.Height = 0 Then
                Else
                    Form1.OverVolume.Height = Form1.OverVolume.Height - 1
                End If

            Case Chr(Keys.Escape)
                Form1.Close()

            Case "*"c
                Form1.WindowState = FormWindowState.Minimized

            Case "/"c
                Form1.スクリーン直書き歌詞を表示ToolStripMenuItem.PerformClick()

            Case "o"c
                LyricChrCustomize.Show()

        End Select
    End Sub

    ''' <summary>
    ''' Returns the input unchanged unless LSON is True and rules exist. Otherwise it applies every
    ''' rule in file order, so a later rule sees earlier results: with "a&lt;xx&gt;b" then
    ''' "b&lt;xx&gt;c", "a" ends as "c".
    ''' </summary>
    Public Function LSReplace(ByVal LrcFrom As String) As String
        Dim LyricSCReplaced As String = LrcFrom

        If LyricScriptArrayList.Count >= 1 And LSON = True Then
            Dim i As Integer
            Dim Replace As String()
            For i = 0 To LyricScriptArrayList.Count - 1
                ' Each line needs a "<" with at least three characters after it. For "abc<xx>def",
                ' "abc" is replaced by "def". Any further "<" pieces are ignored. A line without
                ' them, such as a blank one, or with nothing before the "<" is skipped.
                Replace = LyricScriptArrayList(i).ToString().Split("<")
                If Replace.Length < 2 OrElse Replace(0) = "" OrElse Replace(1).Length < 3 Then Continue For
                Replace(1) = Replace(1).Substring(3)

                ' String.Replace is case-sensitive, whatever Option Compare Text says.
                LyricSCReplaced = LyricSCReplaced.Replace(Replace(0), Replace(1))
            Next
        End If

        Return LyricSCReplaced
    End Function

    ''' <summary>
    ''' Returns the text before the first ";", so "key;value" gives "key". Without a ";", IndexOf
    ''' returns -1 and Substring throws.
    ''' </summary>
    Public Function GetLeftSC(ByVal Str As String) As String
        Dim SCBPos As Integer
        SCBPos = Str.IndexOf(";")
        Dim ResultSTR As String
        ResultSTR = Str.Substring(0, SCBPos)
        Return ResultSTR

    End Function

    ''' <summary>
    ''' Returns the text after the first ";", so "key;value" gives "value". Without a ";", the whole
    ''' string comes back.
    ''' </summary>
    Public Function GetRightSC(ByVal Str As String) As String
        Dim SCBPos As Integer
        SCBPos = Str.IndexOf(";")
        Dim ResultSTR As String
        ResultSTR = Str.Substring(SCBPos + 1)
        Return ResultSTR
    End Function

    Public Sub LoadSetting()
        LoadtoArray(SaveDir & "\dpnxs.ini", DPNXSINI)

        SaveVer = DPNXSINI(0).ToString
        If SaveVer = "QUATAREL-SS100" Then
            ' String lines convert implicitly to numbers and booleans, so "True" becomes True and
            ' "50" becomes 50.
            Form1.OverVolume.Height = DPNXSINI(1)
            Repeat = DPNXSINI(2)
            T7XBoot = DPNXSINI(3)
            T7XSend = DPNXSINI(4)
            RankLink = DPNXSINI(5)
            ShowLyricWin = DPNXSINI(6)
            WLMShow = DPNXSINI(7)
            ShowLyric = DPNXSINI(8)
            ID3 = DPNXSINI(9)
            StopShow = DPNXSINI(10)
            LSON = DPNXSINI(11)
            LyricSoft = DPNXSINI(12).ToString
            LyricVer = DPNXSINI(13)
            LyricChr = DPNXSINI(14).ToString
            LyricChr2 = DPNXSINI(15).ToString
            LyricChr3 = DPNXSINI(16).ToString
            LyricChr4 = DPNXSINI(17).ToString
            LyricChr5 = DPNXSINI(18).ToString
            LyricChr6 = DPNXSINI(19).ToString
            ' Colors are stored as "#RRGGBB", for example White as "#FFFFFF", the form SaveSetting
            ' writes.
            LyricColor1 = System.Drawing.ColorTranslator.FromHtml(DPNXSINI(20).ToString)
            LyricColor2 = System.Drawing.ColorTranslator.FromHtml(DPNXSINI(21).ToString)
            LyricFont = New FontFamily(DPNXSINI(22).ToString)
            LyricFontSize = DPNXSINI(23)
            LyricAlignFar = DPNXSINI(24)
            LyricWidth = DPNXSINI(25)
            LyricHeight = DPNXSINI(26)
            LyricLocationX = DPNXSINI(27)
            LyricLocationY = DPNXSINI(28)
        ElseIf SaveVer = "QUATAREL-SS101" Then
            Form1.OverVolume.Height = DPNXSINI(1)
            Repeat = DPNXSINI(2)
            T7XBoot = DPNXSINI(3)
            T7XSend = DPNXSINI(4)
            RankLink = DPNXSINI(5)
            ShowLyricWin = DPNXSINI(6)
            WLMShow = DPNXSINI(7)
            ShowLyric = DPNXSINI(8)
            ID3 = DPNXSINI(9)
            StopShow = DPNXSINI(10)
            LSON = DPNXSINI(11)
            LyricSoft = DPNXSINI(12).ToString
            LyricVer = DPNXSINI(13)
            LyricChr = DPNXSINI(14).ToString
            LyricChr2 = DPNXSINI(15).ToString
            LyricChr3 = DPNXSINI(16).ToString
            LyricChr4 = DPNXSINI(17).ToString
            LyricChr5 = DPNXSINI(18).ToString
            LyricChr6 = DPNXSINI(19).ToString
            LyricColor1 = System.Drawing.ColorTranslator.FromHtml(DPNXSINI(20).ToString)
            LyricColor2 = System.Drawing.ColorTranslator.FromHtml(DPNXSINI(21).ToString)
            LyricFont = New FontFamily(DPNXSINI(22).ToString)
            LyricFontSize = DPNXSINI(23)
            LyricAlignFar = DPNXSINI(24)
            LyricWidth = DPNXSINI(25)
            LyricHeight = DPNXSINI(26)
            LyricLocationX = DPNXSINI(27)
            LyricLocationY = DPNXSINI(28)
            WallPaper = DPNXSINI(29).ToString
        ElseIf SaveVer = "QUATAREL-SS102" Then
            Form1.OverVolume.Height = DPNXSINI(1)
            Repeat = DPNXSINI(2)
            T7XBoot = DPNXSINI(3)
            T7XSend = DPNXSINI(4)
            RankLink = DPNXSINI(5)
            ShowLyricWin = DPNXSINI(6)
            WLMShow = DPNXSINI(7)
            ShowLyric = DPNXSINI(8)
            ID3 = DPNXSINI(9)
            StopShow = DPNXSINI(10)
            LSON = DPNXSINI(11)
            LyricSoft = DPNXSINI(12).ToString
            LyricVer = DPNXSINI(13)
            LyricChr = DPNXSINI(14).ToString
            LyricChr2 = DPNXSINI(15).ToString
            LyricChr3 = DPNXSINI(16).ToString
            LyricChr4 = DPNXSINI(17).ToString
            LyricChr5 = DPNXSINI(18).ToString
            LyricChr6 = DPNXSINI(19).ToString
            LyricColor1 = System.Drawing.ColorTranslator.FromHtml(DPNXSINI(20).ToString)
            LyricColor2 = System.Drawing.ColorTranslator.FromHtml(DPNXSINI(21).ToString)
            LyricFont = New FontFamily(DPNXSINI(22).ToString)
            LyricFontSize = DPNXSINI(23)
            LyricAlignFar = DPNXSINI(24)
            LyricWidth = DPNXSINI(25)
            LyricHeight = DPNXSINI(26)
            LyricLocationX = DPNXSINI(27)
            LyricLocationY = DPNXSINI(28)
            WallPaper = DPNXSINI(29).ToString
            LyricAAFont = New FontFamily(DPNXSINI(30).ToString)
            LyricSPFont = New FontFamily(DPNXSINI(31).ToString)
        Else
            ' An unknown tag leaves every setting unchanged and skips showing the lyric window.
            Exit Sub
        End If

        ' Only reached for a recognised format, after all values are applied.
        If ShowLyricWin = True Then
            LyricWindow.Show()
        End If
    End Sub

    ''' <summary>
    ''' Always writes format QUATAREL-SS102, with 32 lines in the index order LoadSetting expects.
    ''' Adding a value means appending it here and reading it back at the same index under a new
    ''' version tag.
    ''' </summary>
    Public Sub SaveSetting()
        SAVEINI.Clear()

        'SAVEINI,OverVolume,Repeat,T7XBoot, T7XSend , RankLink , ShowLyricWin , WLMShow , ShowLyric , ID3 , StopShow, 
        '0        1            2      3        4         5           6             7         8         9     10

        'LSON , LyricSoft , LyricVer , LyricChr , LyricChr2 , LyricChr3 , LyricChr4 , LyricChr5 , LyricChr6 , LyricColor1 , LyricColor2 , LyricFont , LyricFontSize , LyricAlignFar , LyricWidth , LyricHeight , LyricLocationX , LyricLocationY 
        '11       12           13          14         15          16          17          18          19           20             21           22             23              24             25           26              27               28

        'WallPaper,LyricAAFont,LyricSPFont
        '29              30             31


        SAVEINI.Add("QUATAREL-SS102")
        SAVEINI.Add(Form1.OverVolume.Height)
        SAVEINI.Add(Repeat)
        SAVEINI.Add(T7XBoot)
        SAVEINI.Add(T7XSend)
        SAVEINI.Add(RankLink)
        SAVEINI.Add(ShowLyricWin)
        SAVEINI.Add(WLMShow)
        SAVEINI.Add(ShowLyric)
        SAVEINI.Add(ID3)
        SAVEINI.Add(StopShow)
        SAVEINI.Add(LSON)
        SAVEINI.Add(LyricSoft)
        SAVEINI.Add(LyricVer)
        SAVEINI.Add(LyricChr)
        SAVEINI.Add(LyricChr2)
        SAVEINI.Add(LyricChr3)
        SAVEINI.Add(LyricChr4)
        SAVEINI.Add(LyricChr5)
        SAVEINI.Add(LyricChr6)
        ' Only red, green and blue are written, so any alpha is lost. Color.Black is saved as
        ' "#000000".
        SAVEINI.Add(String.Format("#{0:X2}{1:X2}{2:X2}", LyricColor1.R, LyricColor1.G, LyricColor1.B))
        SAVEINI.Add(String.Format("#{0:X2}{1:X2}{2:X2}", LyricColor2.R, LyricColor2.G, LyricColor2.B))
        SAVEINI.Add(LyricFont.Name.ToString)
        SAVEINI.Add(LyricFontSize)
        SAVEINI.Add(LyricAlignFar)
        SAVEINI.Add(LyricWidth)
        SAVEINI.Add(LyricHeight)
        SAVEINI.Add(LyricLocationX)
        SAVEINI.Add(LyricLocationY)
        SAVEINI.Add(WallPaper)
        SAVEINI.Add(LyricAAFont.Name.ToString)
        SAVEINI.Add(LyricSPFont.Name.ToString)
        SavefromArray(SaveDir & "\dpnxs.ini", SAVEINI)
    End Sub

End Module
