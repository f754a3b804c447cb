''' <summary>
''' 登録ホットキークラスのリストに入る、キー1つとその枠の文字列（規定番号または識別番号）の組。
''' 実行内容登録で、キー実行/グロ実行と同じ順に実行内容を求める。
''' </summary>
Public Class ボタンセットクラス
    Friend キーボタン As Keys
    Friend 文字列 As String
    Friend 実行文字列 As String
    Friend コピペです As Boolean

    Sub New(ByVal キー As Keys, ByVal 引文字列 As String)
        キーボタン = キー
        文字列 = 引文字列
    End Sub

    Friend Sub 実行内容登録()
        実行文字列 = ""
        コピペです = False
        Select Case 文字列
            ' These six codes become the run text unchanged, skip every group lookup and leave
            ' コピペです False.
            Case "100", "200", "300", "501", "502", "503"
                実行文字列 = 文字列
                Return
        End Select
        ' 起動直後の要素シリアル生成中は、モジュ親父がまだ無い
        If モジュ親父 Is Nothing Then Return
        実行文字列 = モジュ親父.シリ窓グループ.取得文字列識別番号から全項目(文字列)
        ' A match in シリ窓グループ returns here with コピペです still False, so only a コピペグループ or メルアドグループ
        ' match marks it True.
        If 実行文字列 <> "" Then Return
        実行文字列 = モジュ親父.コピペグループ.取得文字列識別番号から全項目(文字列)
        If 実行文字列 = "" Then 実行文字列 = モジュ親父.メルアドグループ.取得文字列識別番号から全項目(文字列)
        コピペです = (実行文字列 <> "")
    End Sub
End Class
