' A countdown closes the main form: pressing 実行 sets ShutDownTime to the current TickCount plus
' the chosen hours and minutes, and Timer1's ticks compare TickCount against it. On expiry it
' closes Form1, first setting TimerShutDown when RadioButton1 is checked. TimerON marks the armed
' state.
Option Compare Text
Imports System.ComponentModel

Public Class TimerWindow

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            If Button1.Text = "実行" Then
                ShutDownTime = System.Environment.TickCount
                ' Hour.Text and Minute.Text convert implicitly, so non-numeric text throws into
                ' the Catch; e.g. 1 h 30 min adds 3,600,000 + 1,800,000 = 5,400,000 ms.
                ShutDownTime = ShutDownTime + (Hour.Text * 60 * 60 * 1000)
                ShutDownTime = ShutDownTime + (Minute.Text * 60 * 1000)
                Timer1.Enabled = True
                TimerON = True
                Hour.Enabled = False
                Minute.Enabled = False
                Button1.Text = "キャンセル"
            Else
                Timer1.Enabled = False
                TimerON = False
                Hour.Enabled = True
                Minute.Enabled = True
                Button1.Text = "実行"
            End If
        Catch ex As Exception
            MsgBox("入力した時間が整数でないか、パソコンの起動時間+指定した時間が２４．９日を越えています。", , "エラー")
            ' Restores the idle state, so the window can close again.
            TimerON = False
            Me.Timer1.Enabled = False
            Me.Hour.Enabled = True
            Me.Minute.Enabled = True
            Me.Button1.Text = "実行"
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        TimerCache = System.Environment.TickCount
        If TimerCache > ShutDownTime Then
            If Me.RadioButton1.Checked Then
                TimerShutDown = True
                Form1.Close()
            Else
                Form1.Close()
            End If
        End If
    End Sub

    Private Sub TimerWindow_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        TimerShutDown = False
        TimerON = False
        Me.Timer1.Enabled = False
    End Sub

    Private Sub TimerWindow_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If TimerON = True Then
            MsgBox("タイマー起動中は終了できません。", , "終了できません")
            ' While the timer is armed, closing is refused until キャンセル is pressed.
            e.Cancel = True
        End If
    End Sub
End Class
