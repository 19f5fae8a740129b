' Keeps a saved list of stream addresses in a combo box and plays the chosen one in an embedded
' player. Load reads the list from bclist.ini under SaveDir, and closing writes it back in the
' same code page (932), so the file round-trips. Connect starts playback, may add the address to
' the list, and starts Timer1, whose single tick announces the media title and turns on looping.
Option Compare Text
Option Explicit On
Option Strict Off
Imports System.IO
Imports System.Text
Imports System.Windows.Forms
Imports System.Drawing.Bitmap
Imports System.Drawing.Imaging
Imports System.Linq

Public Class VideoWin

    Private Sub VideoWin_FormClosing(ByVal sender As Object, _
       ByVal e As System.Windows.Forms.FormClosingEventArgs) _
      Handles Me.FormClosing
        ' BCMode is set in Connect and cleared here.
        BCMode = False
        Dim j As Integer
        ' Append is False, so the file is rewritten with one line per item in list order, and Load
        ' later selects the first line.
        Dim wsw As New StreamWriter(SaveDir & "\bclist.ini", False, System.Text.Encoding.GetEncoding(932))
        For j = 0 To AddressCombo.Items.Count - 1
            wsw.WriteLine(AddressCombo.Items.Item(j))
        Next
        wsw.Close()
        wsw = Nothing
    End Sub
    Private Sub VideoWin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any failure, such as the file not existing on first run, is swallowed, so the form still
        ' opens with whatever items the designer gave the combo.
        Try
            Dim wsr As New StreamReader(SaveDir & "\bclist.ini", System.Text.Encoding.GetEncoding(932))
            AddressCombo.Items.Clear()
            Do While wsr.Peek() > -1
                AddressCombo.Items.Add(wsr.ReadLine())
            Loop
            wsr.Close()
            wsr = Nothing
            If AddressCombo.Items.Count > 0 Then
                AddressCombo.SelectedIndex = 0
            End If
        Catch ex As Exception
        End Try

    End Sub
    Private Sub ConnectBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConnectBtn.Click
        Try
            StopBtn()
        Catch ex As Exception
        End Try
        If AddressCombo.Text = "http://" Or AddressCombo.Text = "" Then
            Exit Sub
        End If
        Try
            WMP.URL = AddressCombo.Text
            WMP.settings.volume = 100
            WMP.settings.autoStart = True
            ' If any setup step throws, the Catch exits before the list check, so a failing
            ' address is never offered for saving.
            BCMode = True
            Me.Timer1.Enabled = True
            StopBtn()
        Catch ex As Exception
            Exit Sub
        End Try
        Dim j As Integer
        For j = 0 To AddressCombo.Items.Count - 1
            ' Option Compare Text makes this = case-insensitive, so an address differing only in
            ' case counts as already listed.
            If AddressCombo.Items.Item(j).ToString = AddressCombo.Text Then
                Exit Sub
            End If
        Next
        If MsgBox("このアドレスをリストに登録しますか？", MsgBoxStyle.YesNo, "リストに追加") = MsgBoxResult.Yes Then
            ' Adds WMP.URL, the value the player holds, rather than the typed text.
            AddressCombo.Items.Add(WMP.URL)
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) _
       Handles Timer1.Tick
        ' Disabled first, so each Connect yields exactly one tick.
        Timer1.Enabled = False
        If WLMShow = True Then
          If LyricVer = 1 Then
              MSNSendmes("QUATAREL-S" & VersionNum & " " & LyricChr & "Broadcast Client from " & Me.WMP.currentMedia.getItemInfo("Title") & LyricChr2)
          Else
              MSNSendmes(LyricSoft & LyricChr & "Broadcast Client from " & Me.WMP.currentMedia.getItemInfo("Title") & LyricChr2)
          End If
        End If
        Me.WMP.settings.setMode("loop", True)
    End Sub
End Class
