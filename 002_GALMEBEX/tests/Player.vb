''' <summary>
''' Runs each test's body on one UI thread of its own, where the player's Form1 is shown as the
''' program shows it, so that the default form instances (one set a thread) are the same in every
''' test. Each body starts with a fresh folder as SaveDir, a fresh stand-in log and Module1's
''' switches at their defaults.
''' </summary>
Friend Module Player
    Private Host As Control
    Private ReadOnly Answers As New Queue(Of DialogResult)
    Public ReadOnly Stubs As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../stubs/bin"))
    Public Folder As String
    Public LogFile As String

    ''' <summary>The player's default form instances (My.Forms) of this thread.</summary>
    Public ReadOnly Property Forms As Global.GALMEBEX.My.MyProject.MyForms
        Get
            Return Global.GALMEBEX.My.MyProject.Forms
        End Get
    End Property

    Private Sub StartUiThread()
        ' Opens the display on the test's thread first: opened first by another thread, it was
        ' seen to fail under the test host now and then.
        Dim Underlined As Boolean = SystemInformation.MenuAccessKeysUnderlined
        Dim Ready As New Threading.ManualResetEvent(False)
        Dim UiThread As New Threading.Thread(
            Sub()
                Host = New Control()
                Host.CreateControl()
                Dim Answerer As New Timer With {.Interval = 100, .Enabled = True}
                AddHandler Answerer.Tick, AddressOf AnswerDialog
                Ready.Set()
                Application.Run()
            End Sub)
        UiThread.IsBackground = True
        UiThread.SetApartmentState(Threading.ApartmentState.STA)
        UiThread.Start()
        Assert.True(Ready.WaitOne(30000), "the UI thread did not start")
        Environment.SetEnvironmentVariable("PATH", Stubs & ":" & Environment.GetEnvironmentVariable("PATH"))
    End Sub

    Public Sub Run(ByVal Body As Action)
        If Host Is Nothing Then StartUiThread()
        Dim Failure As Exception = Nothing
        Dim Done As IAsyncResult = Host.BeginInvoke(
            Sub()
                Try
                    Fresh()
                    Body()
                Catch ex As Exception
                    Failure = ex
                Finally
                    Answers.Clear()
                    File.Delete(GetAppPath() & "/QUATAREL-T7X.exe")
                End Try
            End Sub)
        Assert.True(Done.AsyncWaitHandle.WaitOne(60000), "the test's body did not end within a minute")
        If Failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Failure).Throw()
    End Sub

    Private Sub Fresh()
        Folder = Path.Combine(Path.GetTempPath(), "galmebex-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        SaveDir = Folder
        LogFile = Path.Combine(Folder, "stub.log")
        Environment.SetEnvironmentVariable("QUATAREL_STUB_LOG", LogFile)
        WLMShow = False : ShowLyric = False : StopShow = False : LyricVer = 0 : LSON = False : ID3 = False
        Repeat = False : RankLink = False : T7XBoot = False : T7XSend = False : TimeMODE = False : BCMode = False
        WallPaper = "" : WallPaperList.Clear() : LyricScriptArrayList.Clear()
        LyricSoft = "QUATAREL-S1X " : LyricChr = "[ " : LyricChr2 = " ]" : LyricChr3 = "∩(　´Α｀)＜" : LyricChr4 = " - " : LyricChr5 = " [ " : LyricChr6 = " ]"
        If Not Forms.Form1.Visible Then Forms.Form1.Show()
    End Sub

    ''' <summary>
    ''' Runs Act, which must close the player, and waits for its closing; the close is then
    ''' cancelled after the player's own FormClosing handler, as Form1_FormClosed ends the process.
    ''' </summary>
    Public Sub ExpectClosing(ByVal Act As Action)
        Dim Closing As Boolean = False
        Dim Cancel As FormClosingEventHandler = Sub(sender, e)
                                                    Closing = True
                                                    e.Cancel = True
                                                End Sub
        AddHandler Forms.Form1.FormClosing, Cancel
        Try
            Act()
            WaitUntil(Function() Closing, "the player closing")
        Finally
            RemoveHandler Forms.Form1.FormClosing, Cancel
        End Try
    End Sub

    ''' <summary>Answers the next message boxes or file dialogs, in order, with these results.</summary>
    Public Sub Answer(ByVal ParamArray Results As DialogResult())
        For Each R As DialogResult In Results
            Answers.Enqueue(R)
        Next
    End Sub

    Private Seen As Form

    ''' <summary>Answers the newest dialog at the second tick that sees it, once it has settled.</summary>
    Private Sub AnswerDialog(ByVal sender As Object, ByVal e As EventArgs)
        If Answers.Count = 0 Then Exit Sub
        For Each F As Form In Application.OpenForms.Cast(Of Form).Reverse()
            If F.GetType().Assembly Is GetType(Form).Assembly AndAlso F.Visible Then
                If F IsNot Seen Then
                    Seen = F
                    Exit Sub
                End If
                ' A file dialog takes its file only through its own accept button, which may open
                ' a box of its own: it is clicked after this tick, so that the box is answered too.
                If Answers.Peek() = DialogResult.OK AndAlso F.AcceptButton IsNot Nothing Then
                    Answers.Dequeue()
                    F.BeginInvoke(New Action(AddressOf F.AcceptButton.PerformClick))
                Else
                    F.DialogResult = Answers.Dequeue()
                End If
                Seen = Nothing
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>Keeps the UI thread's messages and timers going for this many milliseconds.</summary>
    Public Sub Pump(ByVal Milliseconds As Integer)
        Dim Until As Date = Now.AddMilliseconds(Milliseconds)
        Do While Now < Until
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
    End Sub

    Public Sub WaitUntil(ByVal Condition As Func(Of Boolean), Optional ByVal What As String = "")
        Dim Until As Date = Now.AddSeconds(10)
        Do Until Condition() OrElse Now > Until
            Pump(20)
        Loop
        Assert.True(Condition(), "timed out waiting: " & What)
    End Sub

    ''' <summary>Calls a form's own private event handler, as its event would.</summary>
    Public Sub Fire(ByVal Target As Object, ByVal Handler As String, Optional ByVal e As EventArgs = Nothing)
        Target.GetType().GetMethod(Handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Target, {Target, If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>Writes a silent WAV track (1000 Hz, 8 bit, mono) of the given length.</summary>
    Public Function Track(ByVal Name As String, ByVal Seconds As Integer, ParamArray LyricLines As String()) As String
        Dim FullName As String = Path.Combine(Folder, Name)
        Using W As New BinaryWriter(File.Create(FullName))
            W.Write(Text.Encoding.ASCII.GetBytes("RIFF")) : W.Write(36 + Seconds * 1000)
            W.Write(Text.Encoding.ASCII.GetBytes("WAVEfmt ")) : W.Write(16) : W.Write(CShort(1)) : W.Write(CShort(1))
            W.Write(1000) : W.Write(1000) : W.Write(CShort(1)) : W.Write(CShort(8))
            W.Write(Text.Encoding.ASCII.GetBytes("data")) : W.Write(Seconds * 1000)
            W.Write(Enumerable.Repeat(CByte(128), Seconds * 1000).ToArray())
        End Using
        If LyricLines.Length > 0 Then WriteLines(Path.ChangeExtension(FullName, "lrc"), LyricLines)
        Return FullName
    End Function

    Public Sub WriteLines(ByVal FullName As String, ByVal ParamArray Lines As String())
        File.WriteAllLines(FullName, Lines, Text.Encoding.GetEncoding(932))
    End Sub

    Public Function Drop(ByVal ParamArray Files As String()) As DragEventArgs
        Return New DragEventArgs(New DataObject(DataFormats.FileDrop, Files), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
    End Function

    Public Function StubLog() As String()
        Return If(File.Exists(LogFile), File.ReadAllLines(LogFile), New String() {})
    End Function

    Public Function Items(ByVal List As IList) As String()
        Return List.Cast(Of Object).Select(Function(o) o.ToString()).ToArray()
    End Function

    ''' <summary>Puts the QUATAREL-T7X stand-in beside the player's exe until the test ends.</summary>
    Public Sub PlaceT7X()
        File.Copy(Path.Combine(Stubs, "QUATAREL-T7X.exe"), GetAppPath() & "/QUATAREL-T7X.exe", True)
    End Sub
End Module
