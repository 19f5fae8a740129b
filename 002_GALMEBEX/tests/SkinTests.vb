''' <summary>
''' Builds a throwaway skin of blank PNGs and a one-setting-per-line definition file, loads it into
''' the SKN4 maker and previews it. The tests then check that the preview places and colours its
''' controls as the definition lines say. The four link lines are optional: with them the preview
''' shows the link, and without them it is hidden. An edited definition is also saved back, still
''' with its 21 lines. The SKN5 maker's preview flag is checked to follow its preview window.
''' </summary>
Public Class SkinTests

    ''' <summary>A skin folder of blank images with its definition, linked (25 lines) or not (21).</summary>
    Private Shared Function Skin(ByVal Linked As Boolean) As String
        For Each Name As String In {"bg", "re1", "re2", "play1", "play2", "stop1", "stop2", "ff1", "ff2", "next1", "next2", "unit", "unit4"}
            ' Only bg is 400×120, and the preview's client size is expected to match it; every
            ' button image is 16×16.
            Using B As New Bitmap(If(Name = "bg", 400, 16), If(Name = "bg", 120, 16))
                B.Save(Path.Combine(Folder, Name & ".png"))
            End Using
        Next
        ' Index 4 (50;60) is the play button position, index 12 (#FF0000) the time colour and
        ' index 14 (300) the playlist width, as the preview assertions below rely on.
        Dim Lines As New List(Of String) From {"bg.png", "re1.png;re2.png", "10;20", "play1.png;play2.png", "50;60",
            "stop1.png;stop2.png", "90;20", "ff1.png;ff2.png", "130;20", "next1.png;next2.png", "170;20", "200;10", "#FF0000",
            "5;100", "300", "220;40", "150", "unit.png", "250;60", "unit4.png;#00FF00", "260;80"}
        If Linked Then Lines.AddRange({"LinkEnabled", "ホーム;http://skin.example/", "300;100", "#0000FF"})
        Dim Definition As String = Path.Combine(Folder, "skin.txt")
        WriteLines(Definition, Lines.ToArray())
        Return Definition
    End Function

    Private Shared Sub LoadAndPreview(ByVal Definition As String)
        Forms.SKN4.Show()
        Forms.SKN4.OpenSkin.FileName = Definition
        Answer(DialogResult.OK)
        Forms.SKN4.LoadBtn.PerformClick()
        Forms.SKN4.PreViewBtn.PerformClick()
        Pump(200)
    End Sub

    <Fact>
    Public Sub ALinkedSkinIsPreviewedAsItsDefinitionPlacesIt()
        Run(Sub()
                LoadAndPreview(Skin(True))
                ' The list holds one item per definition line: 21 plus the 4 link lines.
                Assert.Equal(25, Forms.SKN4.SaveLoadList.Items.Count)
                Assert.Equal(Folder & Path.DirectorySeparatorChar, Forms.SKN4.TextBox1.Text)
                Assert.Equal("http://skin.example/", Forms.SKN4.LinkURL.Text)
                Dim P As PreView = Forms.PreView
                Assert.Equal(New Point(50, 60), P.SKN3Play.Location)
                Assert.Equal(Color.Red.ToArgb(), P.SKN3Time.ForeColor.ToArgb())
                Assert.Equal(300, P.PlayList.Width)
                Assert.True(P.SKN4LINK.Visible)
                Assert.Equal("ホーム", P.SKN4LINK.Text)
                Assert.Equal(New Size(400, 120), P.ClientSize)
                P.Close()
                Forms.SKN4.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub ASkinWithoutTheLinkLinesHidesTheLinkAndAnEditedLineIsSavedBack()
        Run(Sub()
                Dim Definition As String = Skin(False)
                LoadAndPreview(Definition)
                Assert.False(Forms.PreView.SKN4LINK.Visible)
                Forms.PreView.Close()
                ' Index 4 is the play position line, and editing it then saving must rewrite just
                ' that line without adding the link lines.
                Forms.SKN4.SaveLoadList.SelectedIndex = 4
                Forms.SKN4.EditText.Text = "60;70"
                Forms.SKN4.EditBtn.PerformClick()
                Forms.SKN4.SaveSkin.FileName = Definition
                Answer(DialogResult.OK, DialogResult.Yes)
                Forms.SKN4.SaveBtn.PerformClick()
                Assert.Equal("60;70", File.ReadAllLines(Definition)(4))
                Assert.Equal(21, File.ReadAllLines(Definition).Length)
                Forms.SKN4.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub TheVer3MakerOpensItsPreview()
        Run(Sub()
                Forms.Form1.DPNXT7Xスキンモードver3対応スキン作成ToolStripMenuItem.PerformClick()
                Forms.SKN5.PreViewBtn.PerformClick()
                ' The flag and the window's visibility must both hold right after the preview
                ' click, and closing the preview alone must clear the flag.
                Assert.True(SKN5PreView And Forms.SKN5Pre.Visible)
                Forms.SKN5Pre.Close()
                Assert.False(SKN5PreView)
                Forms.SKN5.Close()
            End Sub)
    End Sub

End Class
