' Blinks Label1 between black and white on each Timer1 tick, and shows the cursor position
' relative to the client area in the title on each Timer2 tick. SKN5PreView is true from Load
' until the form starts closing.
Option Compare Text

Public Class SKN5Pre

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Any colour other than black turns white, so a blink takes two ticks.
        If Label1.BackColor = Color.Black Then
            Label1.BackColor = Color.White
        Else
            Label1.BackColor = Color.Black
        End If

    End Sub

    Private Sub SKN5Pre_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Cleared here and set in Load, so it mirrors whether this form is open.
        SKN5PreView = False
    End Sub

    Private Sub SKN5Pre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SKN5PreView = True
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Dim pp As Point

        'Point座標をクライアント座標に変換する
        pp = Me.PointToClient(Cursor.Position)
        'クライアント座標の文字列を作成する
        Me.Text = pp.ToString
    End Sub
End Class
