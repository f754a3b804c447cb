Option Strict On
Public Class 通知パネル

    Private プラ表示時間 As Integer
    Private 自動停止する As Boolean = False

    Public Sub New(文字列 As String, 表示秒 As Integer)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        Me.DoubleBuffered = True
        Lコメント.Text = 文字列
        プラ表示時間 = 表示秒 * 1000
        ' Zero or negative seconds means no auto close; only a click closes the panel.
        If 表示秒 > 0 Then 自動停止する = True

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub

    Private Sub タスクトレイに入りますフォーム_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        '-------パネル表示----------------------
        If 自動停止する = True Then

            ' The timer closes the panel later, so the UI thread stays free and a click can close
            ' it sooner.
            Timer1.Interval = プラ表示時間
            Timer1.Start()

        End If

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Me.Close()
    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Lコメント.Click
        Me.Close()
    End Sub
    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        Me.Close()
    End Sub
    Friend Sub 表示更新()
        Lコメント.Text = Lコメント.Text & "。"
        Lコメント.Refresh()
    End Sub
End Class
