''' <summary>
''' Shows the current user's profile folder as the new path beside an editable old path; confirming
''' copies both into the Friend fields and sets the flag before closing.
''' </summary>
Public Class ユーザー名パス更新フォーム
    ''' <summary>
    ''' Stays False when the form closes any other way, so the caller can tell a cancel from a
    ''' confirm.
    ''' </summary>
    Friend 変更しました As Boolean = False
    Friend 変更前パス As String = ""
    Friend 変更後パス As String = ""
    Public Sub New()

        ' この呼び出しはデザイナで必要です。
        InitializeComponent()
        変更後パス = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile)
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.T変更前パス.Text = "C:\Users\●●●●●●●●●"

        Me.L変更後.Text = 変更後パス

    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        変更しました = True
        変更前パス = Me.T変更前パス.Text
        変更後パス = Me.L変更後.Text
        Me.Close()
    End Sub
End Class
