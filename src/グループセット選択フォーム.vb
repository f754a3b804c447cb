''' <summary>Chooses the 50音 group set for 追加50音グループ: 1 = flat, 2 = with one-kana child groups, -1 = cancel.</summary>
Public Class グループセット選択フォーム
    Friend 決定番号 As Integer = -1

    Public Sub New()
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        決定番号 = 1
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        決定番号 = 2
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
