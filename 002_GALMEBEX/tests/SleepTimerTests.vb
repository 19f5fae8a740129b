''' <summary>
''' Exercises the sleep timer window. A zero-length countdown must close the player, and the radio
''' choice decides whether a power-off is requested. A third test covers the running state: closing
''' the window is refused, the same button cancels, and a non-numeric hour starts nothing.
''' </summary>
Public Class SleepTimerTests

    ''' <summary>
    ''' Opens the timer from the player's menu, starts the countdown with 0 h 0 min and cancels it
    ''' once it has closed the player.
    ''' </summary>
    Private Shared Sub CountDownToClose(ByVal PowerOff As Boolean)
        ' With 0 h and 0 min set, the click inside ExpectClosing is what must close the player.
        ExpectClosing(Sub()
                          Forms.Form1.おやすみタイマーToolStripMenuItem.PerformClick()
                          Forms.TimerWindow.Hour.Text = "0"
                          Forms.TimerWindow.Minute.Text = "0"
                          Forms.TimerWindow.RadioButton1.Checked = PowerOff
                          Forms.TimerWindow.RadioButton2.Checked = Not PowerOff
                          Forms.TimerWindow.Button1.PerformClick()
                      End Sub)
        ' The same button cancels a running countdown, so this second click stops it before the
        ' window is closed.
        Forms.TimerWindow.Button1.PerformClick()
        Forms.TimerWindow.Close()
    End Sub

    <Fact>
    Public Sub TheTimerClosesThePlayerAndAsksForThePowerOff()
        Run(Sub()
                CountDownToClose(True)
                Assert.True(TimerShutDown)
                ' The settings file must exist after the timed close.
                Assert.True(File.Exists(Path.Combine(Folder, "dpnxs.ini")))
                ' ExitWindows is then called directly, and its PowerOff request is expected as the
                ' last StubLog entry.
                Shutdown.ExitWindows(Shutdown.ShutdownFlag.PowerOff)
                Assert.Equal("ExitWindowsEx 8", StubLog().Last())
            End Sub)
    End Sub

    <Fact>
    Public Sub PlayerOnlyClosesThePlayerWithoutPowerOff()
        Run(Sub()
                CountDownToClose(False)
                Assert.False(TimerShutDown)
                Assert.DoesNotContain(StubLog(), Function(l) l.StartsWith("ExitWindowsEx"))
            End Sub)
    End Sub

    <Fact>
    Public Sub CancelStopsTheCountdownAndTheWindowStaysWhileItRuns()
        Run(Sub()
                Dim W As TimerWindow = Forms.TimerWindow
                W.Show()
                W.Hour.Text = "1"
                W.Button1.PerformClick()
                Assert.True(TimerON And W.Timer1.Enabled And Not W.Hour.Enabled)
                Answer(DialogResult.OK)
                W.Close()
                Assert.True(W.Visible)
                W.Button1.PerformClick()
                Assert.False(TimerON Or W.Timer1.Enabled)
                Assert.Equal("実行", W.Button1.Text)
                W.Hour.Text = "いち"
                Answer(DialogResult.OK)
                W.Button1.PerformClick()
                Assert.False(TimerON Or W.Timer1.Enabled)
                Assert.True(W.Hour.Enabled And W.Button1.Text = "実行")
                W.Close()
                Assert.True(W.IsDisposed)
            End Sub)
    End Sub

End Class
