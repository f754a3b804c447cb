' Holds module-wide state shared across the program: the drawing bitmap and graphics, the counter
' that hands out label ids, drag item ids where -1 means none, and startup, debug and shutdown
' flags. It runs the path-replacement dialog and applies the result to モジュ親父.シリ窓グループ. It also
' shows timed messages through one FM自動で閉じる instance, created on first use. Each message is placed
' over SCATMAIN, or over the primary screen when SCATMAIN is minimized.
Imports System.Windows.Forms
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Module 共有
    Friend モジュ自動メッセージフォームインスタンス As FM自動で閉じる

    Friend canvas As Bitmap
    Friend g As Graphics
    Friend モジュ積上ID As Integer = 0
    Friend モジュドラッグ中のアイテムid As Integer = -1
    Friend モジュドラッグされたアイテムid As Integer = -1
    Friend モジュ強制終了します As Boolean = False
    Friend モジュマウス文字色 As Color = Color.LightSeaGreen


    Friend モジュ起動完了 As Boolean = False

    Friend モジュデバッグモード As Boolean = False

    Friend Sub コマンドユーザー名パス更新()
        Dim フォーマ As New ユーザー名パス更新フォーム
        フォーマ.ShowDialog()
        If フォーマ.変更しました Then
            ' A trailing backslash is added to both paths so only whole folder names match: a
            ' before-path of C:\a becomes C:\a\, which is not a substring of C:\ab\x.
            Dim 置き換え前 As String = フォーマ.変更前パス & "\"
            Dim 置き換え後 As String = フォーマ.変更後パス & "\"

            Dim 更新リンク数 As Integer =
            モジュ親父.シリ窓グループ.パス一括置換(置き換え前, 置き換え後)
            If 更新リンク数 > 0 Then
                MsgBox(更新リンク数 & "個のリンクを更新しました")
            Else
                MsgBox("更新するパスがありませんでした。")
            End If
        End If
        フォーマ.Dispose()
    End Sub
    Public Sub モジュ自動メッセージフォームインスタンス初期化()
        モジュ自動メッセージフォームインスタンス = New FM自動で閉じる
        モジュ自動メッセージフォームインスタンス.Show()
        モジュ自動メッセージフォームインスタンス.Visible = False
    End Sub
    Public Sub 自動的に閉じるメッセージ(ByVal 文字列 As String, ByVal 時間 As Single)
        If IsNothing(モジュ自動メッセージフォームインスタンス) Then
            モジュ自動メッセージフォームインスタンス初期化()
        End If

        If SCATMAIN.WindowState = FormWindowState.Minimized Then
            Dim SS = System.Windows.Forms.Screen.PrimaryScreen.Bounds
            Dim 最終高さY = SS.Height
            Dim 最終幅X = SS.Width
            Dim 矩形 As New Rectangle(0, 0, 最終幅X, 最終高さY)

            モジュ自動メッセージフォームインスタンス.呼び出し(文字列, 時間, 矩形)
        Else
            Dim SCATロケーション As New Rectangle(SCATMAIN.Location, SCATMAIN.Size)
            モジュ自動メッセージフォームインスタンス.呼び出し(文字列, 時間, SCATロケーション)
        End If

    End Sub


End Module
