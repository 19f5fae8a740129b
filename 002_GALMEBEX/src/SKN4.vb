Option Compare Text

''' <summary>
''' Skin maker for QUATAREL-T7X skin mode ver2.1. SaveLoadList holds the skin definition, one item
''' a line, TextBox1 its folder with a trailing separator, and LinkURL the address of the link
''' line; PreView reads all three.
''' </summary>
Public Class SKN4

    'スキン定義読込
    Private Sub LoadBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadBtn.Click
        If OpenSkin.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim SkinLines As New ArrayList
        LoadtoArray(OpenSkin.FileName, SkinLines)
        SaveLoadList.Items.Clear()
        SaveLoadList.Items.AddRange(SkinLines.ToArray())
        TextBox1.Text = System.IO.Path.GetDirectoryName(OpenSkin.FileName) & System.IO.Path.DirectorySeparatorChar
        ' Line 22 of a linked skin is "text;address".
        If SaveLoadList.Items.Count > 22 AndAlso SaveLoadList.Items(21).ToString = "LinkEnabled" Then
            LinkURL.Text = SaveLoadList.Items(22).ToString.Substring(SaveLoadList.Items(22).ToString.IndexOf(";") + 1)
        End If
    End Sub

    '編集
    Private Sub EditBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditBtn.Click
        If SaveLoadList.SelectedIndex >= 0 Then
            SaveLoadList.Items(SaveLoadList.SelectedIndex) = EditText.Text
        End If
    End Sub

    'スキン定義保存
    Private Sub SaveBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveBtn.Click
        If SaveSkin.ShowDialog() = Windows.Forms.DialogResult.OK Then
            SavefromArray(SaveSkin.FileName, New ArrayList(SaveLoadList.Items))
        End If
    End Sub

    Private Sub PreViewBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreViewBtn.Click
        PreView.Show()
    End Sub
End Class
