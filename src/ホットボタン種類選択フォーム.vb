''' <summary>Chooses the hotkey kind for キーボードフォーム.セット種別: 11-13 in-window, 21-23 system-wide, 0 = cancel.</summary>
Public Class ホットボタン種類選択フォーム
    ''' <summary>
    ''' Stays 0 unless a kind button is clicked, so closing by Button1 or the window's close box
    ''' leaves the cancel value.
    ''' </summary>
    Friend 決定ボタン As Integer = 0

    Public Sub New()
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub

    ''' <summary>
    ''' Every kind button goes through here, so the kind is stored before the form closes and can be
    ''' read afterwards.
    ''' </summary>
    Private Sub 決定(ByVal 番号 As Integer)
        決定ボタン = 番号
        Me.Close()
    End Sub

    Private Sub Bローカル単独_Click(sender As Object, e As EventArgs) Handles Bローカル単独.Click
        決定(イベント種別.ホットキー起動)
    End Sub

    Private Sub Bローカルコントロール_Click(sender As Object, e As EventArgs) Handles Bローカルコントロール.Click
        決定(イベント種別.ホットキーコピー)
    End Sub

    Private Sub Bローカルシフト_Click(sender As Object, e As EventArgs) Handles Bローカルシフト.Click
        決定(イベント種別.ホットキーシフト)
    End Sub

    ''' <summary>
    ''' This global button carries Control+Shift and maps to 起動, while the local 起動 button has no
    ''' modifier.
    ''' </summary>
    Private Sub Bグローバルコントロールシフト_Click(sender As Object, e As EventArgs) Handles Bグローバルコントロールシフト.Click
        決定(イベント種別.ホットグロー起動)
    End Sub

    Private Sub Bグローバルコントロール_Click(sender As Object, e As EventArgs) Handles Bグローバルコントロール.Click
        決定(イベント種別.ホットグローコピー)
    End Sub

    Private Sub Bグローバルシフト_Click(sender As Object, e As EventArgs) Handles Bグローバルシフト.Click
        決定(イベント種別.ホットグローシフト)
    End Sub

    ''' <summary>
    ''' Leaves 決定ボタン untouched, so the result stays 0.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
