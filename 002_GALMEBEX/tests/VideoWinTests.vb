Public Class VideoWinTests

    Private Const Address As String = "mms://media.example/live/concert.asf"

    <Fact>
    Public Sub ConnectingStartsTheBroadcastShowsItInTheMessengerAndListsTheAddress()
        Run(Sub()
                WLMShow = True
                Forms.Form1.ToolStripMenuItem4.PerformClick()
                Forms.VideoWin.AddressCombo.Text = Address
                Answer(DialogResult.Yes)
                Forms.VideoWin.ConnectBtn.PerformClick()
                Assert.True(BCMode)
                Assert.Equal(Address, Forms.VideoWin.WMP.URL)
                Assert.Equal({Address}, Items(Forms.VideoWin.AddressCombo.Items))
                WaitUntil(Function() Not Forms.VideoWin.Timer1.Enabled, "the 500 ms timer")
                ' The expected message names the broadcast by the address's file name without its
                ' extension, concert.
                Assert.Equal("WM_COPYDATA 1351 QUATAREL-T7X\0Music\01\0{0}\0QUATAREL-S1X [ Broadcast Client from concert ]\0\0\0", StubLog().Last())
                Assert.True(Forms.VideoWin.WMP.settings.getMode("loop"))
                Forms.VideoWin.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub TheAddressListIsKeptInBclistIni()
        Run(Sub()
                Forms.VideoWin.Show()
                Forms.VideoWin.AddressCombo.Items.AddRange({Address, "http://media.example/ラジオ.asx"})
                Forms.VideoWin.Close()
                ' Closing writes one address per line in code page 932, and the Japanese URL must
                ' come back intact.
                Assert.Equal({Address, "http://media.example/ラジオ.asx"}, File.ReadAllLines(Path.Combine(Folder, "bclist.ini"), Text.Encoding.GetEncoding(932)))
                Forms.VideoWin.Show()
                Assert.Equal({Address, "http://media.example/ラジオ.asx"}, Items(Forms.VideoWin.AddressCombo.Items))
                ' Reopening reloads the list and selects its first address.
                Assert.Equal(0, Forms.VideoWin.AddressCombo.SelectedIndex)
                Forms.VideoWin.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub AnEmptyAddressStartsNothing()
        Run(Sub()
                Forms.VideoWin.Show()
                For Each Text As String In {"", "http://"}
                    Forms.VideoWin.AddressCombo.Text = Text
                    Forms.VideoWin.ConnectBtn.PerformClick()
                    Assert.False(BCMode Or Forms.VideoWin.Timer1.Enabled)
                    Assert.Equal("", Forms.VideoWin.WMP.URL)
                Next
                Forms.VideoWin.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub ATrackStartedDuringABroadcastClosesTheVideoWindow()
        Run(Sub()
                Forms.VideoWin.Show()
                BCMode = True
                LoadMusic(Track("after.wav", 3))
                WaitUntil(Function() Not BCMode And Not Forms.VideoWin.Visible, "VideoWin closed")
            End Sub)
    End Sub

End Class
