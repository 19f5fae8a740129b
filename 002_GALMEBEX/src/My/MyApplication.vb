' Handles the first launch and any later launch forwarded to the running instance, turning the
' command line into a loaded lyric file or a loaded music file. On first launch it seeds the
' random generator, creates the settings folder under the user's documents if needed, then loads
' the wallpaper list and settings, tolerating failures. It shows a default embedded image before
' reading arguments. Both handlers rejoin multi-part arguments with spaces and test for ".lrc",
' which Option Compare Text makes case-insensitive.
Option Compare Text

Imports System.IO

Namespace My
    Partial Class MyApplication

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            Randomize()
            SaveDir = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\DPNX設定保存場所"

            If Directory.Exists(SaveDir) = False Then
                System.IO.Directory.CreateDirectory(SaveDir)
            End If

            ' A missing or unreadable wallpaper list is ignored, so a first run with no saved file
            ' still starts.
            Try
                LoadtoArray(SaveDir & "\wplist.ini", WallPaperList)
            Catch ex As Exception

            End Try

            ' If settings cannot be loaded, LoadVolume falls back to 0.
            Try
                LoadSetting()
            Catch ex As Exception
                LoadVolume = 0
            End Try

            ' If this resource name does not match an embedded resource, the stream is Nothing and
            ' the Bitmap constructor throws.
            Form1.PictureBox1.Image = New Bitmap(myAssembly.GetManifestResourceStream("GALMEBEX.s1xdefault.png"))

            If e.CommandLine.Count = 1 Then
                If e.CommandLine(0) Like "*.lrc" Then
                    Lyric.ListBox1.Items.Clear()
                    ' Lyrics are read line by line with code page 932, replacing the list's
                    ' contents, then marked ready.
                    Dim sr As StreamReader = New StreamReader(e.CommandLine(0), Text.Encoding.GetEncoding(932))
                    While sr.Peek > -1
                        Lyric.ListBox1.Items.Add(sr.ReadLine)
                    End While
                    sr.Close()
                    Lyric.LyricReady.Checked = True
                Else
                    LoadMusic(e.CommandLine(0))
                End If
            ElseIf e.CommandLine.Count > 1 Then
                Dim i As Integer
                ' An unquoted path split by spaces is rebuilt, e.g. "C:\My" and "Song.mp3" become
                ' "C:\My Song.mp3"; runs of spaces collapse to one.
                Dim JoinedPath As String = e.CommandLine(0)
                For i = 1 To e.CommandLine.Count - 1
                    JoinedPath &= " " & e.CommandLine(i)
                Next

                If JoinedPath Like "*.lrc" Then
                    Lyric.ListBox1.Items.Clear()
                    Dim sr As StreamReader = New StreamReader(JoinedPath, Text.Encoding.GetEncoding(932))
                    While sr.Peek > -1
                        Lyric.ListBox1.Items.Add(sr.ReadLine)
                    End While
                    sr.Close()
                    Lyric.LyricReady.Checked = True
                Else
                    LoadMusic(JoinedPath)
                End If
            End If

        End Sub

        ''' <summary>
        ''' Settings are not reloaded here; only the forwarded arguments are dispatched.
        ''' </summary>
        Private Sub MyApplication_StartupNextInstance(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance

            If e.CommandLine.Count = 1 Then
                If e.CommandLine(0) Like "*.lrc" Then
                    Lyric.ListBox1.Items.Clear()
                    Dim sr As StreamReader = New StreamReader(e.CommandLine(0), Text.Encoding.GetEncoding(932))
                    While sr.Peek > -1
                        Lyric.ListBox1.Items.Add(sr.ReadLine)
                    End While
                    sr.Close()
                    Lyric.LyricReady.Checked = True
                Else
                    LoadMusic(e.CommandLine(0))
                End If
            ElseIf e.CommandLine.Count > 1 Then
                Dim i As Integer
                Dim JoinedPath As String = e.CommandLine(0)
                For i = 1 To e.CommandLine.Count - 1
                    JoinedPath &= " " & e.CommandLine(i)
                Next

                If JoinedPath Like "*.lrc" Then
                    Lyric.ListBox1.Items.Clear()
                    Dim sr As StreamReader = New StreamReader(JoinedPath, Text.Encoding.GetEncoding(932))
                    While sr.Peek > -1
                        Lyric.ListBox1.Items.Add(sr.ReadLine)
                    End While
                    sr.Close()
                    Lyric.LyricReady.Checked = True
                Else
                    LoadMusic(JoinedPath)
                End If
            End If
        End Sub
    End Class
End Namespace
