Option Compare Text

''' <summary>
''' Skin maker for QUATAREL-T7X skin mode ver.3: opens its preview, SKN5Pre.
''' </summary>
Public Class SKN5

    Private Sub PreViewBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreViewBtn.Click
        SKN5Pre.Show()
    End Sub
End Class
