' Provides a form of text tools for lyric lines written as "time;text", each split at its first
' semicolon. Two timed lyric files dropped on lists A and B are merged into one timeline. Lyric
' files dropped on the attach list are copied beside dropped music as .lrc files. Other buttons
' turn plain text into typing frames, evenly timed lines, cursor fade frames or <BR>-joined text,
' and Notepad trades its lines with the list on the Lyric form. The attach steps share state:
' choosing an AttachList entry sets MusicOK, which the later drop on AttachPanel needs before it
' copies anything. Option Compare Text makes Like and the string <> below ignore case, so
' "SONG.LRC" passes the extension checks.
Option Compare Text

Imports System.Text

Public Class StringTool

    ''' <summary>
    ''' Set to True only for the span of the Lyric.Show call in NoteSendBtn_Click and back to False
    ''' right after; nothing in this class reads it.
    ''' </summary>
    Public SendLyricBoot As Boolean = False
    ''' <summary>
    ''' True when the path selected in AttachList exists on disk, as set by
    ''' AttachList_SelectedIndexChanged; AttachPanel_DragDrop copies only while it is True.
    ''' </summary>
    Public MusicOK As Boolean
    ''' <summary>
    ''' Holds the paths from the latest drop on AttachPanel, cleared on each drop; only item 0 is
    ''' used as the music file.
    ''' </summary>
    Public AttachArray As New ArrayList

    ''' <summary>
    ''' Selects the whole result on a click, so the converted text can be copied in one step.
    ''' </summary>
    Private Sub MLResultText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MLResultText.Click
        Me.MLResultText.SelectAll()
    End Sub

    ''' <summary>
    ''' Empty input leaves the previous result in place; for example "a" CrLf "b" becomes
    ''' "a&lt;BR&gt;b".
    ''' </summary>
    Private Sub MLBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MLBtn.Click
        If Me.MLText.Text <> "" Then
            ' CrLf pairs first, then a lone LF, as Mono gives a typed line break; a lone CR stays in the text.
            Me.MLResultText.Text = Me.MLText.Text.Replace(ControlChars.CrLf, "<BR>").Replace(ControlChars.Lf, "<BR>")
        End If
    End Sub


    ''' <summary>
    ''' Merges timed lists A and B by stepping a clock in 0.01 s ticks and taking, at each tick, the
    ''' latest line of each list whose time has been reached. Example with separator "/": A =
    ''' "0.00;Hi", "1.50;Yo" and B = "1.00;Ok" give "0.00;Hi/", "1.00;Hi/Ok", "1.50;Yo/Ok". Both
    ''' lists must be in ascending time order, because each scan stops at the first line that is
    ''' still in the future.
    ''' </summary>
    Private Sub UnionButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnionButton.Click
        ' Or evaluates both counts; either list empty means there is nothing to pair, and the
        ' union list is left as it was.
        If Me.LyricAList.Items.Count = 0 Or Me.LyricBList.Items.Count = 0 Then Exit Sub
        Dim i As Integer, k As Integer
        Dim TextA As String, TextB As String
        Dim LineTime As Double, LastTime As Double, Clock As Double
        Dim ResumeA As Integer = 0, ResumeB As Integer = 0
        TextA = ""
        TextB = ""
        Dim UnionLines As New ArrayList()
        LineTime = 0
        LastTime = 0
        ' First pass finds the latest time across both lists, which bounds the clock loop; CDbl
        ' throws if the part before the semicolon is not a number.
        For i = 0 To Me.LyricAList.Items.Count - 1
            If Me.LyricAList.Items.Item(i).ToString.Contains(";") Then
                LineTime = CDbl(Me.GetLeftSC(Me.LyricAList.Items.Item(i).ToString))
                If LastTime < LineTime Then LastTime = LineTime
            End If
        Next i
        For i = 0 To Me.LyricBList.Items.Count - 1
            If Me.LyricBList.Items.Item(i).ToString.Contains(";") Then
                LineTime = CDbl(Me.GetLeftSC(Me.LyricBList.Items.Item(i).ToString))
                If LastTime < LineTime Then LastTime = LineTime
            End If
        Next i
        ' Runs one tick past LastTime, so the last line of each list is reached even when the
        ' stepped clock falls just short of it.
        For Clock = 0 To LastTime + 0.01 Step 0.01
            ' Rounded to the tick, as each added 0.01 leaves the clock a little off it.
            Clock = Math.Round(Clock, 2)
            ' Every line whose time is at or before the clock overwrites TextA, so the last one
            ' reached wins. The next tick starts one line before that one, so lines already passed
            ' are not rescanned. The drop handlers keep only lines with a semicolon, which
            ' GetLeftSC needs here.
            For k = ResumeA To Me.LyricAList.Items.Count - 1
                If Clock >= CDbl(Me.GetLeftSC(Me.LyricAList.Items.Item(k).ToString)) Then
                    TextA = Me.GetRightSC(Me.LyricAList.Items.Item(k).ToString)
                    If k <> 0 Then
                        ResumeA = k - 1
                    Else
                        ResumeA = k
                    End If
                Else : Exit For
                End If
            Next k
            ' Same scan as above for list B, with its own resume index, so the two lists advance
            ' independently.
            For l As Integer = ResumeB To Me.LyricBList.Items.Count - 1
                If Clock >= CDbl(Me.GetLeftSC(Me.LyricBList.Items.Item(l).ToString)) Then
                    TextB = Me.GetRightSC(Me.LyricBList.Items.Item(l).ToString)
                    If l <> 0 Then
                        ResumeB = l - 1
                    Else
                        ResumeB = l
                    End If
                Else : Exit For
                End If
            Next l
            ' Before a list's first time is reached its text is still "", so an entry such as
            ' "0.00;Hi/" ends with the bare separator.
            Dim Entry As String = Clock.ToString("0.00") & ";" & TextA & Me.ComboBox1.Text & TextB

            ' Keeps an entry only when its text differs from the last kept one, so a line appears
            ' at the tick where either side changes. Under Option Compare Text a change of letter
            ' case alone does not count.
            If UnionLines.Count = 0 Then
                UnionLines.Add(Entry)
            Else
                If Me.GetRightSC(UnionLines.Item(UnionLines.Count - 1).ToString) <> Me.GetRightSC(Entry) Then
                    UnionLines.Add(Entry)
                End If
            End If
        Next Clock
        If UnionLines.Count = 0 Then Exit Sub
        ' The union list is replaced, not appended to.
        Me.LyricUnionList.Items.Clear()
        Me.LyricUnionList.Items.AddRange(UnionLines.ToArray)
    End Sub

    ''' <summary>
    ''' Clears list A first, so a drop with the wrong extension still empties it. Only the first
    ''' dropped file is read, as code page 932 (Shift-JIS).
    ''' </summary>
    Private Sub LyricAList_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles LyricAList.DragDrop
        Dim MultiFileName As String() = e.Data.GetData(DataFormats.FileDrop, False)
        Dim i As Integer
        Me.LyricAList.Items.Clear()
        If MultiFileName(0) Like "*.txt" Or MultiFileName(0) Like "*.lrc" Or _
                    MultiFileName(0) Like "*.dpl" Then

            Dim sr As New System.IO.StreamReader(MultiFileName(0), System.Text.Encoding.GetEncoding(932))
            Do While sr.Peek() > -1
                Me.LyricAList.Items.Add(sr.ReadLine())
            Loop
            sr.Close()
            ' Walks backwards so that RemoveAt does not shift the items still to be checked; lines
            ' without a semicolon are dropped, since the union code splits every item at one.
            For i = Me.LyricAList.Items.Count - 1 To 0 Step -1
                If Me.LyricAList.Items.Item(i).ToString.Contains(";") = False Then
                    Me.LyricAList.Items.RemoveAt(i)
                End If
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Allows a drop only for files, which is what the DragDrop handler reads.
    ''' </summary>
    Private Sub LyricAList_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles LyricAList.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Same load and filter as list A, for list B.
    ''' </summary>
    Private Sub LyricBList_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles LyricBList.DragDrop
        Dim MultiFileName As String() = e.Data.GetData(DataFormats.FileDrop, False)
        Dim i As Integer
        Me.LyricBList.Items.Clear()
        If MultiFileName(0) Like "*.txt" Or MultiFileName(0) Like "*.lrc" Or _
                    MultiFileName(0) Like "*.dpl" Then

            Dim sr As New System.IO.StreamReader(MultiFileName(0), System.Text.Encoding.GetEncoding(932))
            Do While sr.Peek() > -1
                Me.LyricBList.Items.Add(sr.ReadLine())
            Loop
            sr.Close()
            For i = Me.LyricBList.Items.Count - 1 To 0 Step -1
                If Me.LyricBList.Items.Item(i).ToString.Contains(";") = False Then
                    Me.LyricBList.Items.RemoveAt(i)
                End If
            Next i
        End If
    End Sub

    Private Sub LyricBList_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles LyricBList.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Returns the text before the first semicolon, e.g. "12.34;abc" gives "12.34". The input must
    ''' contain a semicolon, because IndexOf returns -1 otherwise and Substring(0, -1) throws.
    ''' </summary>
    Private Function GetLeftSC(ByVal Str As String) As String
        Dim pos As Integer = Str.IndexOf(";")
        Dim leftStr As String = Str.Substring(0, pos)
        Return leftStr
    End Function

    ''' <summary>
    ''' Returns everything after the first semicolon, so later semicolons stay in the text:
    ''' "1.00;a;b" gives "a;b". Without a semicolon pos is -1 and the whole string comes back.
    ''' </summary>
    Private Function GetRightSC(ByVal Str As String) As String
        Dim pos As Integer = Str.IndexOf(";")
        Dim rightStr As String = Str.Substring(pos + 1)
        Return rightStr
    End Function

    ''' <summary>
    ''' Overwrites the chosen file (append is False) with one union line per line, encoded as code
    ''' page 932 to match the loaders.
    ''' </summary>
    Private Sub UnionSaveBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnionSaveBtn.Click
        If Me.SaveUnion.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim i As Integer
            Dim sw As New System.IO.StreamWriter(Me.SaveUnion.FileName, False, Encoding.GetEncoding(932))
            For i = 0 To Me.LyricUnionList.Items.Count - 1
                sw.WriteLine(Me.LyricUnionList.Items.Item(i))
            Next
            sw.Close()
        End If
    End Sub

    ''' <summary>
    ''' Adds to the existing entries rather than replacing them. Selecting index 0 lets
    ''' SelectedIndexChanged refresh MusicOK for the first entry.
    ''' </summary>
    Private Sub AttachList_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles AttachList.DragDrop
        Dim MultiFileName As String() = e.Data.GetData(DataFormats.FileDrop, False)
        Me.AttachList.Items.AddRange(MultiFileName)
        If Me.AttachList.Items.Count > 0 Then Me.AttachList.SelectedIndex = 0
    End Sub

    Private Sub AttachList_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles AttachList.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' AttachList.Text is the selected path. The group caption names that file and asks for the
    ''' music to attach it to, and MusicOK records whether the file exists.
    ''' </summary>
    Private Sub AttachList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AttachList.SelectedIndexChanged
        If System.IO.File.Exists(Me.AttachList.Text) = True Then
            Me.AttachGroup.Text = "２．　" & Me.AttachList.Text & "をアタッチする音楽をドラッグアンドドロップ"
            Me.MusicOK = True
        Else
            Me.AttachGroup.Text = "２．"
            Me.MusicOK = False
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected lyric file next to the first dropped file, replacing that file's last
    ''' three characters with "lrc" and overwriting any file already there. For example, with
    ''' C:\m\song.mp3 the copy goes to C:\m\song.lrc. The used entry is then removed and the next
    ''' one selected, so a run of drops pairs entries in list order.
    ''' </summary>
    Private Sub AttachPanel_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles AttachPanel.DragDrop
        Dim MultiFileName As String() = e.Data.GetData(DataFormats.FileDrop, False)
        Me.AttachArray.Clear()
        Me.AttachArray.AddRange(MultiFileName)
        If Me.MusicOK = True And Me.AttachArray.Count > 0 Then
            System.IO.File.Copy(Me.AttachList.Text, Me.AttachArray.Item(0).ToString.Substring(0, Me.AttachArray.Item(0).ToString.Length - 3) & "lrc", True)
            Me.Label2.Text = Me.AttachArray.Item(0).ToString.Substring(0, Me.AttachArray.Item(0).ToString.Length - 3) & "lrcを作成しました。"
            Me.AttachList.Items.RemoveAt(Me.AttachList.SelectedIndex)
            If Me.AttachList.Items.Count > 0 Then Me.AttachList.SelectedIndex = 0
        End If
    End Sub

    Private Sub AttachPanel_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles AttachPanel.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Fills the font list with a fixed font name and three fonts from Module1. Setting index 0
    ''' raises SelectedIndexChanged, so the first font is applied to every text box as the form
    ''' loads.
    ''' </summary>
    Private Sub StringTool_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.StringFont.Items.Add("ＭＳ ゴシック")
        Me.StringFont.Items.Add(Module1.LyricFont.Name)
        Me.StringFont.Items.Add(Module1.LyricAAFont.Name)
        Me.StringFont.Items.Add(Module1.LyricSPFont.Name)
        Me.StringFont.SelectedIndex = 0
        Me.AnimeSelect.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Rebuilds each text box font from the chosen family while keeping its point size; style is
    ''' not carried over. The family name must be installed, or the FontFamily constructor throws.
    ''' </summary>
    Private Sub StringFont_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles StringFont.SelectedIndexChanged
        Me.Notepad.Font = New Font(New FontFamily(Me.StringFont.Text), Me.Notepad.Font.SizeInPoints)

        Me.MLText.Font = New Font(New FontFamily(Me.StringFont.Text), Me.MLText.Font.SizeInPoints)
        Me.MLResultText.Font = New Font(New FontFamily(Me.StringFont.Text), Me.MLResultText.Font.SizeInPoints)

        Me.AnimeFromText.Font = New Font(New FontFamily(Me.StringFont.Text), Me.AnimeFromText.Font.SizeInPoints)
        Me.AnimeResultText.Font = New Font(New FontFamily(Me.StringFont.Text), Me.AnimeResultText.Font.SizeInPoints)

        Me.TimeText.Font = New Font(New FontFamily(Me.StringFont.Text), Me.TimeText.Font.SizeInPoints)

        Me.FadeText.Font = New Font(New FontFamily(Me.StringFont.Text), Me.FadeText.Font.SizeInPoints)

    End Sub

    ''' <summary>
    ''' Builds one frame per line, each ending in CrLf. For "abc" the modes give: 0 "", "a", "ab",
    ''' "abc"; 1 adds "_" after each unfinished prefix; 2 "   ", "  a", " ab", "abc" right-aligned
    ''' with half-width spaces; 3 the same with full-width spaces; 4 "abc", " bc", "  c", "   "; 5
    ''' the same with full-width spaces; 6 "abc", "bc", "c", "".
    ''' </summary>
    Private Sub AnimeGenBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnimeGenBtn.Click
        If Me.AnimeFromText.Text = "" Then Exit Sub
        Dim i As Integer, j As Integer
        Dim Frame As String
        Me.AnimeResultText.Text = ""
        Select Case Me.AnimeSelect.SelectedIndex
            Case 0
                For i = 0 To Me.AnimeFromText.Text.Length
                    Me.AnimeResultText.Text &= Me.AnimeFromText.Text.Substring(0, i) & ControlChars.CrLf
                Next i
            Case 1
                For i = 0 To Me.AnimeFromText.Text.Length
                    Me.AnimeResultText.Text &= Me.AnimeFromText.Text.Substring(0, i) & ControlChars.CrLf
                    If i <> Me.AnimeFromText.Text.Length Then
                        Me.AnimeResultText.Text &= Me.AnimeFromText.Text.Substring(0, i) & "_" & ControlChars.CrLf
                    End If
                Next i
            Case 2
                For i = 0 To Me.AnimeFromText.Text.Length
                    Frame = Me.AnimeFromText.Text.Substring(0, i)
                    For j = 1 To Me.AnimeFromText.Text.Length - i
                        Frame = " " & Frame
                    Next j
                    Me.AnimeResultText.Text &= Frame & ControlChars.CrLf
                Next i
            Case 3
                For i = 0 To Me.AnimeFromText.Text.Length
                    Frame = Me.AnimeFromText.Text.Substring(0, i)
                    For j = 1 To Me.AnimeFromText.Text.Length - i
                        Frame = "　" & Frame
                    Next j
                    Me.AnimeResultText.Text &= Frame & ControlChars.CrLf
                Next i
            Case 4
                Me.AnimeResultText.Text = Me.AnimeFromText.Text & ControlChars.CrLf
                For i = 1 To Me.AnimeFromText.Text.Length
                    Frame = Me.AnimeFromText.Text.Substring(i)
                    For j = 1 To i
                        Frame = " " & Frame
                    Next j
                    Me.AnimeResultText.Text &= Frame & ControlChars.CrLf
                Next i
            Case 5
                Me.AnimeResultText.Text = Me.AnimeFromText.Text & ControlChars.CrLf
                For i = 1 To Me.AnimeFromText.Text.Length
                    Frame = Me.AnimeFromText.Text.Substring(i)
                    For j = 1 To i
                        Frame = "　" & Frame
                    Next j
                    Me.AnimeResultText.Text &= Frame & ControlChars.CrLf
                Next i
            Case 6
                For i = 0 To Me.AnimeFromText.Text.Length
                    Me.AnimeResultText.Text &= Me.AnimeFromText.Text.Substring(i) _
                                                    & ControlChars.CrLf
                Next i
        End Select
    End Sub

    ''' <summary>
    ''' Seconds per beat: at 120 BPM the step becomes 60 / 120 = 0.5.
    ''' </summary>
    Private Sub BPMCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BPMCalc.Click
        Me.TimeAdd.Value = CDec(60 / Me.BPM.Value)
    End Sub

    ''' <summary>
    ''' Stamps each line of TimeText with a time. In end mode the lines are spread so the first gets
    ''' TimeStart and the last gets TimeEnd: start 10, end 14, five lines give 4 / 4 = 1 s steps.
    ''' Otherwise the step is TimeAdd. Fewer than three lines are left unchanged.
    ''' </summary>
    Private Sub TimeAddCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeAddCalc.Click
        If Me.TimeText.Lines.Length <= 2 Then Exit Sub
        Dim Interval As Double, LineTime As Double
        Dim Result As String = "", i As Integer
        If Me.TimeEndMode.Checked = True Then
            ' Equal start and end times are refused as well, which also keeps the interval
            ' positive.
            If Me.TimeStart.Value >= Me.TimeEnd.Value Then
                MsgBox("開始時間が終了時間より遅いので出来ません", MsgBoxStyle.OkOnly, "エラー")
                Exit Sub
            End If
            Interval = CDbl((Me.TimeEnd.Value - Me.TimeStart.Value) / (Me.TimeText.Lines.Length - 1))
        Else
            Interval = CDbl(Me.TimeAdd.Value)
        End If
        For i = 0 To Me.TimeText.Lines.Length - 1
            LineTime = CDbl(Me.TimeStart.Value) + Interval * i
            ' An existing time is replaced: the text from the first semicolon on is kept and the
            ' new time is written before it.
            If Me.TimeText.Lines(i).Contains(";") = True Then
                ' "000.00" pads to three integer digits, so 5.5 becomes "005.50".
                Result &= LineTime.ToString("000.00") & _
                        Me.TimeText.Lines(i).Substring(Me.TimeText.Lines(i).IndexOf(";"c))
            Else
                Result &= LineTime.ToString("000.00") & ";" & Me.TimeText.Lines(i)
            End If
            If i <> Me.TimeText.Lines.Length - 1 Then Result &= ControlChars.CrLf
        Next i
        Me.TimeText.Text = Result
    End Sub

    ''' <summary>
    ''' Joins the Lyric form's list into Notepad with CrLf between items and none after the last; an
    ''' empty list leaves Notepad unchanged.
    ''' </summary>
    Private Sub NoteLoadBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoteLoadBtn.Click
        If Lyric.ListBox1.Items.Count > 0 Then
            Dim i As Integer
            Me.Notepad.Text = ""
            For i = 0 To Lyric.ListBox1.Items.Count - 1
                If i <> Lyric.ListBox1.Items.Count - 1 Then
                    Me.Notepad.Text &= Lyric.ListBox1.Items.Item(i).ToString() & ControlChars.CrLf
                Else
                    Me.Notepad.Text &= Lyric.ListBox1.Items.Item(i).ToString()
                End If
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Each Notepad line, blank ones included, becomes one item in the Lyric form's list, replacing
    ''' what was there.
    ''' </summary>
    Private Sub NoteSendBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoteSendBtn.Click
        If Me.Notepad.Text <> "" Then
            Me.SendLyricBoot = True
            Lyric.ListBox1.Items.Clear()
            Lyric.ListBox1.Items.AddRange(Me.Notepad.Lines)
            Lyric.LyricReady.Checked = True
            Lyric.Show()
            Me.SendLyricBoot = False
            Lyric.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Loads the whole first dropped file as code page 932 text; other extensions just leave
    ''' Notepad empty.
    ''' </summary>
    Private Sub Notepad_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Notepad.DragDrop
        Dim MultiFileName As String() = e.Data.GetData(DataFormats.FileDrop, False)

        Me.Notepad.Text = ""
        If MultiFileName(0) Like "*.txt" Or MultiFileName(0) Like "*.lrc" Or _
                    MultiFileName(0) Like "*.dpl" Then
            Dim sr As New System.IO.StreamReader(MultiFileName(0), System.Text.Encoding.GetEncoding(932))
            Me.Notepad.Text = sr.ReadToEnd()
            sr.Close()
        End If
    End Sub

    Private Sub Notepad_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Notepad.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Replaces each timed line with typing frames spaced FadeCount seconds apart. Each frame shows
    ''' the first j characters followed by FadeChr, and the last frame shows the full text. For
    ''' "1.00;ab" with step 0.1 the frames are "001.00;" plus cursor, "001.10;a" plus cursor, and
    ''' "001.20;ab". At least two lines containing a semicolon are needed, and all other lines are
    ''' discarded.
    ''' </summary>
    Private Sub FadeBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FadeBtn.Click
        If Me.FadeText.Text = "" Then Exit Sub
        Dim Result As String = "", LineText As String, LineTime As Double, Frame As String, LastText As String, i As Integer, j As Integer
        Dim FrameTime As Double
        Dim TimedLines As New ArrayList()
        TimedLines.AddRange(Me.FadeText.Lines)
        For i = TimedLines.Count - 1 To 0 Step -1
            If TimedLines.Item(i).ToString Like "*;*" Then
            Else
                TimedLines.RemoveAt(i)
            End If
        Next i
        If TimedLines.Count < 2 Then Exit Sub
        For i = 0 To TimedLines.Count - 1
            LineText = Me.GetRightSC(TimedLines.Item(i).ToString())
            LineTime = CDbl(Me.GetLeftSC(TimedLines.Item(i).ToString()))
            ' Blend mode types over the previous line's text. Characters after the cursor still
            ' show the old line, so "xyz" followed by "abc" gives cursor+"yz", "a"+cursor+"z",
            ' "ab"+cursor, "abc". The first line has no previous text and types as in plain mode.
            If Me.FadeBlend.Checked = True Then
                If i = 0 Then
                    LastText = ""
                Else
                    LastText = Me.GetRightSC(TimedLines.Item(i - 1).ToString())
                End If
                ' The tail of the old text is added only while it reaches past the cursor; once j
                ' + 1 passes its end, the frame is just prefix and cursor.
                If LineText.Length >= LastText.Length Then
                    For j = 0 To LineText.Length
                        FrameTime = LineTime + CDec(j) * Me.FadeCount.Value
                        Frame = FrameTime.ToString("000.00") & ";"
                        If j <> LineText.Length Then
                            If j + 1 <= LastText.Length - 1 Then
                                Frame &= LineText.Substring(0, j) & Me.FadeChr.Text & LastText.Substring(j + 1)
                            Else
                                Frame &= LineText.Substring(0, j) & Me.FadeChr.Text
                            End If
                        Else
                            Frame &= LineText
                        End If
                        Result &= Frame & ControlChars.CrLf
                    Next j
                Else
                    ' A shorter new line steps through the old line's length so the whole old text
                    ' is erased. Past the new text's end the cursor moves on over full-width
                    ' spaces: "wxyz" followed by "ab" gives "ab", one full-width space and the
                    ' cursor, then "ab".
                    For j = 0 To LastText.Length
                        FrameTime = LineTime + CDec(j) * Me.FadeCount.Value
                        Frame = FrameTime.ToString("000.00") & ";"
                        If j <> LastText.Length Then
                            If j <= LineText.Length Then
                                Frame &= LineText.Substring(0, j) & Me.FadeChr.Text & LastText.Substring(j + 1)
                            Else
                                Frame &= LineText
                                For k As Integer = 0 To j - LineText.Length - 1
                                    Frame &= "　"
                                Next k
                                Frame &= Me.FadeChr.Text
                            End If
                        Else
                            Frame &= LineText
                        End If
                        Result &= Frame & ControlChars.CrLf
                    Next j
                End If
            Else
                For j = 0 To LineText.Length
                    FrameTime = LineTime + CDec(j) * Me.FadeCount.Value
                    Frame = FrameTime.ToString("000.00") & ";"
                    If j <> LineText.Length Then
                        Frame &= LineText.Substring(0, j) & Me.FadeChr.Text
                    Else
                        Frame &= LineText
                    End If
                    Result &= Frame & ControlChars.CrLf
                Next j
            End If
        Next i

        Me.FadeText.Text = Result
    End Sub

    ''' <summary>
    ''' Ctrl+A selects all the text in this box; the same handler pattern follows for MLText,
    ''' AnimeResultText, FadeText and TimeText.
    ''' </summary>
    Private Sub Notepad_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Notepad.KeyDown
        If e.KeyCode = Keys.A AndAlso e.Control Then
            DirectCast(sender, TextBox).SelectAll()
        End If
    End Sub

    Private Sub MLText_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MLText.KeyDown
        If e.KeyCode = Keys.A AndAlso e.Control Then
            DirectCast(sender, TextBox).SelectAll()
        End If
    End Sub

    Private Sub AnimeResultText_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles AnimeResultText.KeyDown
        If e.KeyCode = Keys.A AndAlso e.Control Then
            DirectCast(sender, TextBox).SelectAll()
        End If
    End Sub

    Private Sub FadeText_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FadeText.KeyDown
        If e.KeyCode = Keys.A AndAlso e.Control Then
            DirectCast(sender, TextBox).SelectAll()
        End If
    End Sub

    Private Sub TimeText_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TimeText.KeyDown
        If e.KeyCode = Keys.A AndAlso e.Control Then
            DirectCast(sender, TextBox).SelectAll()
        End If
    End Sub

End Class
