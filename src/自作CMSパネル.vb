''' <summary>
''' Edits one name in TB1. Button5 stores the text in 決定名 and sets 決定しました only when it differs from
''' the initial name, while Button4 closes with nothing decided.
''' </summary>
Public Class 自作CMSパネル

    Friend 決定名 As String = ""
    Friend 決定しました As Boolean = False
    Private 初期名 As String = ""
    Public Sub New(ByVal 引名 As String)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        初期名 = 引名
        TB1.Text = 初期名

    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        決定名 = TB1.Text
        If 決定名 = 初期名 Then
            決定しました = False
        Else
            決定しました = True
        End If
        Me.Close()
    End Sub


End Class
