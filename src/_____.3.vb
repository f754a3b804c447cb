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

            ' Paint now: Sleep blocks this thread, so the panel would otherwise stay blank until
            ' it closes.
            Me.Refresh()
            Application.DoEvents()
            System.Threading.Thread.Sleep(プラ表示時間)
            Me.Close()

        End If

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
