''' <summary>
''' A reused message form: 呼び出し shows it centred in 矩形 and the timer hides it again, never closing it.
''' </summary>
Public Class FM自動で閉じる

    Public Sub 呼び出し(ByVal 文字列 As String, ByVal 時間 As Single, ByVal 矩形 As Rectangle)
        Timer1.Stop()
        Lコメント.Text = 文字列
        Me.Left = 矩形.Left + (矩形.Width - Me.Width) \ 2
        Me.Top = 矩形.Top + (矩形.Height - Me.Height) \ 2
        Me.TopMost = True
        Me.Visible = True
        Me.Refresh()
        Application.DoEvents()
        Timer1.Interval = Math.Max(1, CInt(時間 * 1000))
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Me.Visible = False
    End Sub
End Class
